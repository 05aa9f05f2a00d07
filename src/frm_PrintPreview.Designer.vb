<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_PrintPreview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ppc As System.Windows.Forms.PrintPreviewControl
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ppc = New System.Windows.Forms.PrintPreviewControl()
        Me.SuspendLayout()
        '
        'ppc
        '
        Me.ppc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ppc.Name = "ppc"
        '
        'frm_PrintPreview
        '
        Me.ClientSize = New System.Drawing.Size(640, 560)
        Me.Controls.Add(Me.ppc)
        Me.Name = "frm_PrintPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Preview"
        Me.ResumeLayout(False)

    End Sub
End Class
