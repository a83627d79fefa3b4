' When the font button is clicked, this part of the main menu opens a new Policeform that receives
' the folder path, hides the editing tools, clears the shown images and hides itself.
Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

#Region "Champs"
#End Region

#Region "Fonctions"

    Private Sub policebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles policebutton.Click
        Dim form7 As Policeform = New Policeform
        form7.Label.Text = chemindossier.Text
        editsave.Visible = False
        editerase1.Visible = False
        editfilling1.Visible = False
        editblack1.Visible = False
        editwhite1.Visible = False
        editpencil1.Visible = False
        editline1.Visible = False
        editemptyrectangle1.Visible = False
        editfullrectangle1.Visible = False
        editemptycircle1.Visible = False
        editfullcircle1.Visible = False
        ' Each image reference is dropped before a forced collection so its memory can be
        ' reclaimed.
        Textebox1.Image = Nothing
        GC.Collect()
        ImagePrincipale.Image = Nothing
        GC.Collect()
        PictureBox1.Image = Nothing
        GC.Collect()
        ' The menu is hidden rather than closed, so its controls keep their state.
        Me.Visible = False
        Me.Visible = False
        form7.Visible = True
    End Sub
#End Region
End Class
