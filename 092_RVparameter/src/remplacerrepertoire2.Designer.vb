<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class remplacerrepertoire2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents nomconfig2 As System.Windows.Forms.TextBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.OkButton = New System.Windows.Forms.Button
        Me.Cancelbutton2 = New System.Windows.Forms.Button
        Me.nomconfig2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.nomconfig3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(8, 40)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(56, 40)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "Oui"
        '
        'Cancelbutton2
        '
        Me.Cancelbutton2.Location = New System.Drawing.Point(152, 40)
        Me.Cancelbutton2.Name = "Cancelbutton2"
        Me.Cancelbutton2.Size = New System.Drawing.Size(56, 40)
        Me.Cancelbutton2.TabIndex = 1
        Me.Cancelbutton2.Text = "Non"
        '
        'nomconfig2
        '
        Me.nomconfig2.Location = New System.Drawing.Point(80, 48)
        Me.nomconfig2.Name = "nomconfig2"
        Me.nomconfig2.Size = New System.Drawing.Size(56, 20)
        Me.nomconfig2.TabIndex = 2
        Me.nomconfig2.Text = ""
        Me.nomconfig2.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Voulez vous le remplacer ?"
        '
        'nomconfig3
        '
        Me.nomconfig3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.nomconfig3.Location = New System.Drawing.Point(192, 8)
        Me.nomconfig3.Name = "nomconfig3"
        Me.nomconfig3.Size = New System.Drawing.Size(16, 16)
        Me.nomconfig3.TabIndex = 4
        Me.nomconfig3.Visible = False
        '
        'remplacerrepertoire2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(216, 85)
        Me.ControlBox = False
        Me.Controls.Add(Me.nomconfig3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nomconfig2)
        Me.Controls.Add(Me.Cancelbutton2)
        Me.Controls.Add(Me.OkButton)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "remplacerrepertoire2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Remplacer le dossier ?"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancelbutton2 As System.Windows.Forms.Button
    Friend WithEvents nomconfig3 As System.Windows.Forms.Label
End Class
