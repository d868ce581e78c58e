<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaCarte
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMaCarte))
        Me.GViewer_FW = New Microsoft.Glee.GraphViewerGdi.GViewer
        Me.SuspendLayout()
        '
        'GViewer_FW
        '
        Me.GViewer_FW.AsyncLayout = False
        Me.GViewer_FW.AutoScroll = True
        Me.GViewer_FW.BackColor = System.Drawing.SystemColors.Info
        Me.GViewer_FW.BackwardEnabled = False
        Me.GViewer_FW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GViewer_FW.ForwardEnabled = False
        Me.GViewer_FW.Graph = Nothing
        Me.GViewer_FW.Location = New System.Drawing.Point(0, 0)
        Me.GViewer_FW.MouseHitDistance = 0.05
        Me.GViewer_FW.Name = "GViewer_FW"
        Me.GViewer_FW.NavigationVisible = True
        Me.GViewer_FW.PanButtonPressed = False
        Me.GViewer_FW.SaveButtonVisible = True
        Me.GViewer_FW.Size = New System.Drawing.Size(1587, 945)
        Me.GViewer_FW.TabIndex = 2
        Me.GViewer_FW.ZoomF = 1
        Me.GViewer_FW.ZoomFraction = 0.5
        Me.GViewer_FW.ZoomWindowThreshold = 0.05
        '
        'frmMaCarte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1587, 945)
        Me.Controls.Add(Me.GViewer_FW)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMaCarte"
        Me.Text = "Ma Carte"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GViewer_FW As Microsoft.Glee.GraphViewerGdi.GViewer
End Class
