Partial Public Class table
    Inherits System.Windows.Forms.Form

    Friend WithEvents dossier As System.Windows.Forms.Label
    Friend WithEvents portrecup As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.dossier = New System.Windows.Forms.Label
        Me.portrecup = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'dossier
        '
        Me.dossier.Location = New System.Drawing.Point(8, 8)
        Me.dossier.Name = "dossier"
        Me.dossier.Size = New System.Drawing.Size(8, 24)
        Me.dossier.Visible = False
        '
        'portrecup
        '
        Me.portrecup.Location = New System.Drawing.Point(24, 8)
        Me.portrecup.Name = "portrecup"
        Me.portrecup.Size = New System.Drawing.Size(32, 16)
        Me.portrecup.Visible = False
        '
        'table
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Controls.Add(Me.dossier)
        Me.Controls.Add(Me.portrecup)
        Me.Name = "table"
        Me.Text = "table"
        Me.ResumeLayout(False)

    End Sub

End Class
