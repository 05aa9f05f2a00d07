<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class memstatform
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
    Friend WithEvents lblm1 As System.Windows.Forms.Label
    Friend WithEvents lblm2 As System.Windows.Forms.Label
    Friend WithEvents lblm3 As System.Windows.Forms.Label
    Friend WithEvents lblm4 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblm1 = New System.Windows.Forms.Label()
        Me.lblm2 = New System.Windows.Forms.Label()
        Me.lblm3 = New System.Windows.Forms.Label()
        Me.lblm4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblm1
        '
        Me.lblm1.Location = New System.Drawing.Point(12, 12)
        Me.lblm1.Name = "lblm1"
        Me.lblm1.Size = New System.Drawing.Size(260, 20)
        Me.lblm1.TabIndex = 0
        '
        'lblm2
        '
        Me.lblm2.Location = New System.Drawing.Point(12, 38)
        Me.lblm2.Name = "lblm2"
        Me.lblm2.Size = New System.Drawing.Size(260, 20)
        Me.lblm2.TabIndex = 1
        '
        'lblm3
        '
        Me.lblm3.Location = New System.Drawing.Point(12, 64)
        Me.lblm3.Name = "lblm3"
        Me.lblm3.Size = New System.Drawing.Size(260, 20)
        Me.lblm3.TabIndex = 2
        '
        'lblm4
        '
        Me.lblm4.Location = New System.Drawing.Point(12, 90)
        Me.lblm4.Name = "lblm4"
        Me.lblm4.Size = New System.Drawing.Size(260, 20)
        Me.lblm4.TabIndex = 3
        '
        'memstatform
        '
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(284, 122)
        Me.Controls.Add(Me.lblm4)
        Me.Controls.Add(Me.lblm3)
        Me.Controls.Add(Me.lblm2)
        Me.Controls.Add(Me.lblm1)
        Me.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.Color.Lime
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "memstatform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "memory status"
        Me.ResumeLayout(False)

    End Sub
End Class
