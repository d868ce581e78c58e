<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCarte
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
        Me.btnSource = New System.Windows.Forms.Button
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.btnCarte = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnSource
        '
        Me.btnSource.Location = New System.Drawing.Point(16, 16)
        Me.btnSource.Name = "btnSource"
        Me.btnSource.Size = New System.Drawing.Size(100, 23)
        Me.btnSource.TabIndex = 0
        Me.btnSource.Text = "Origine"
        Me.btnSource.UseVisualStyleBackColor = True
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(128, 18)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.ReadOnly = True
        Me.txtSource.Size = New System.Drawing.Size(150, 20)
        Me.txtSource.TabIndex = 1
        '
        'btnCarte
        '
        Me.btnCarte.Location = New System.Drawing.Point(16, 56)
        Me.btnCarte.Name = "btnCarte"
        Me.btnCarte.Size = New System.Drawing.Size(100, 23)
        Me.btnCarte.TabIndex = 2
        Me.btnCarte.Text = "Ma Carte"
        Me.btnCarte.UseVisualStyleBackColor = True
        '
        'frmCarte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 96)
        Me.Controls.Add(Me.btnSource)
        Me.Controls.Add(Me.txtSource)
        Me.Controls.Add(Me.btnCarte)
        Me.MaximizeBox = False
        Me.Name = "frmCarte"
        Me.Text = "Carte"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSource As System.Windows.Forms.Button
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents btnCarte As System.Windows.Forms.Button
End Class
