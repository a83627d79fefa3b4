''' <summary>
''' Window opened by the table button. It receives the working folder in dossier and the port in
''' portrecup, as the settings window does; closing it shows the main window again.
''' </summary>
Partial Public Class table

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub table_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Application.OpenForms("Menu_General").Visible = True
    End Sub

End Class
