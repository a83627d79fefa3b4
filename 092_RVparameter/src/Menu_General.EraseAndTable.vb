' Handles clicks on three buttons of the form. The two erase buttons switch the drawing toolbar so
' that erase shows as selected and every other tool shows as unselected. The table button passes
' the folder path and port text to a new table form and hides the editing buttons. It then clears
' the images in three picture boxes, hides this form and shows the new one.
Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each tool is a pair of controls: the 2 control visible with the 1 control hidden marks that
    ''' tool as active. Here erase becomes active, and pencil, line, both rectangles, both circles
    ''' and filling become inactive.
    ''' </summary>
    Private Sub editerase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editerase1.Click

        editerase1.Visible = False
        editerase2.Visible = True
        editpencil1.Visible = True
        editpencil2.Visible = False
        editline1.Visible = True
        editline2.Visible = False
        editemptyrectangle1.Visible = True
        editemptyrectangle2.Visible = False
        editfullrectangle1.Visible = True
        editfullrectangle2.Visible = False
        editemptycircle1.Visible = True
        editemptycircle2.Visible = False
        editfullcircle1.Visible = True
        editfullcircle2.Visible = False
        editfilling1.Visible = True
        editfilling2.Visible = False

    End Sub

    ''' <summary>
    ''' Sets the same state as editerase1_Click, so clicking the already-active erase image leaves
    ''' the toolbar unchanged.
    ''' </summary>
    Private Sub editerase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editerase2.Click

        editerase1.Visible = False
        editerase2.Visible = True
        editpencil1.Visible = True
        editpencil2.Visible = False
        editline1.Visible = True
        editline2.Visible = False
        editemptyrectangle1.Visible = True
        editemptyrectangle2.Visible = False
        editfullrectangle1.Visible = True
        editfullrectangle2.Visible = False
        editemptycircle1.Visible = True
        editemptycircle2.Visible = False
        editfullcircle1.Visible = True
        editfullcircle2.Visible = False
        editfilling1.Visible = True
        editfilling2.Visible = False

    End Sub

    Private Sub tablebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tablebutton.Click

        Dim a As String

        Dim b As New table

        ' dossier is set here and again after the form switch, both times from chemindossier.Text.
        b.dossier.Text = chemindossier.Text
        b.portrecup.Text = port.Text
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

        ' Each image is set to Nothing and then GC.Collect forces a collection, so the released
        ' bitmaps can be reclaimed before the table form opens.
        Textebox1.Image = Nothing
        GC.Collect()

        ImagePrincipale.Image = Nothing
        GC.Collect()

        PictureBox1.Image = Nothing
        GC.Collect()

        a = chemindossier.Text
        ' Hiding this form instead of closing it keeps it and its state alive while the table form
        ' is shown.
        Me.Visible() = False
        b.Visible() = True
        b.dossier.Text = a

    End Sub
End Class
