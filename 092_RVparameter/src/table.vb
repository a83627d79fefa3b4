''' <summary>
''' Window opened by the table button. It receives the working folder in dossier and the port in
''' portrecup, as the settings window does; closing it shows again the main window that was hidden
''' on that folder.
''' </summary>
Partial Public Class table

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub table_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        For Each fenetre As Menu_General In Application.OpenForms.OfType(Of Menu_General)()
            If Not fenetre.Visible AndAlso fenetre.chemindossier.Text = dossier.Text Then
                fenetre.Visible = True
                Exit For
            End If
        Next
    End Sub

End Class
