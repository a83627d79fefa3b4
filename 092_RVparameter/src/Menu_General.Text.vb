' Switches one numbered slot in a folder between text mode and picture mode, and renders typed
' text into a preview label. The checkbox handler, also wired to Annuler, first frees the shown
' pictures through LibererImages. It then loads the slot's pair of bitmaps, or 0.bmp when the pair
' is incomplete, toggles which controls are usable and writes the slot's ImageType as T or B to
' RVConfigurator.ini. The send-text handler reads a font name and two sizes from that ini and pads
' the text. Both handlers depend on chemindossier.Text naming the folder and ascenseur.Value
' picking the slot.
Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Color
Imports System.Math
Imports System.IO.Ports 'module de communication series
Imports CommBase
Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever Checked changes, including when it is set from code, and each run rewrites the
    ''' slot's ImageType in RVConfigurator.ini. Annuler runs it too: the slot's pictures are shown
    ''' again from its files, which drops what was drawn and not saved.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, annuler.Click
        Dim imagechemin As String
        ' Fallback picture, used for both views whenever either file of the slot's pair is
        ' missing.
        Dim imageselect0 As String = chemindossier.Text & "\0.bmp" 'import de l'image 0 
        Dim imagetexte As String
        ' Image.FromFile keeps its file open until the image is disposed, so the old pictures are
        ' released before any new file is loaded.
        LibererImages()
        If CheckBox1.Checked Then
            ImagePrincipale.Visible = False
            Textebox1.Visible = True
            Textebox1.Text = Nothing
            ' For slot 3 in text mode this gives Texte3.bmp and Texte3+.bmp; picture mode uses
            ' 3.bmp and 3+.bmp. The "+" file fills the large view and the plain one fills
            ' PictureBox1.
            imagechemin = chemindossier.Text & "\" & "Texte" & ascenseur.Value & ".bmp"
            imagetexte = chemindossier.Text & "\" & "Texte" & ascenseur.Value & "+.bmp"
            If System.IO.File.Exists(imagechemin) AndAlso System.IO.File.Exists(imagetexte) Then
                Textebox1.Image = Image.FromFile(imagetexte)
                ImagePrincipale.Image = Nothing
                PictureBox1.Image = Image.FromFile(imagechemin)
            Else
                Textebox1.Image = Image.FromFile(imageselect0)
                ImagePrincipale.Image = Nothing
                PictureBox1.Image = Image.FromFile(imageselect0)
            End If
            Texte.Enabled = True
            Texte.Text = ""
            editsave.Enabled = False
            ' Str(3) returns " 3" with a leading space, which Trim removes to give the section
            ' name Image3. Text mode writes T, and the picture branch below writes B.
            Put_Private_Profile_String("Image" & Trim(Str(ascenseur.Value)), "ImageType", "T", chemindossier.Text & ("\RVConfigurator.ini"))

        Else
            ImagePrincipale.Visible = True
            Textebox1.Visible = False
            Textebox1.Text = Nothing
            imagechemin = chemindossier.Text & "\" & ascenseur.Value & ".bmp"
            imagetexte = chemindossier.Text & "\" & ascenseur.Value & "+.bmp"
            If System.IO.File.Exists(imagechemin) AndAlso System.IO.File.Exists(imagetexte) Then
                Textebox1.Image = Nothing
                ImagePrincipale.Image = Image.FromFile(imagetexte)
                PictureBox1.Image = Image.FromFile(imagechemin)
            Else
                Textebox1.Image = Nothing
                ImagePrincipale.Image = Image.FromFile(imageselect0)
                PictureBox1.Image = Image.FromFile(imageselect0)
            End If
            Texte.Enabled = False
            Texte.Text = ""
            editsave.Enabled = True
            Put_Private_Profile_String("Image" & Trim(Str(ascenseur.Value)), "ImageType", "B", chemindossier.Text & ("\RVConfigurator.ini"))
        End If
    End Sub
    Private Sub LibererImages()
        ' The reference is cleared after Dispose so the control never tries to paint a disposed
        ' image.
        If Textebox1.Image IsNot Nothing Then Textebox1.Image.Dispose() : Textebox1.Image = Nothing
        If ImagePrincipale.Image IsNot Nothing Then ImagePrincipale.Image.Dispose() : ImagePrincipale.Image = Nothing
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose() : PictureBox1.Image = Nothing
    End Sub
    Private Sub envoitext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles envoitext.Click
        Textebox1.Image = Nothing
        Textebox1.Text = ""
        Dim police As String
        ' All three Font values are read again on every click. If a size key is absent, it reads
        ' as an empty string, and CSng of "" throws.
        Get_Private_Profile_String("Font", "police", "", police, chemindossier.Text & ("\RVConfigurator.ini"))
        Dim taillenormale As String
        Get_Private_Profile_String("Font", "taillenormale", "", taillenormale, chemindossier.Text & ("\RVConfigurator.ini"))
        Dim taille2tiers As String
        Get_Private_Profile_String("Font", "taille2tiers", "", taille2tiers, chemindossier.Text & ("\RVConfigurator.ini"))
        ' Short text is padded to three characters, so "A" becomes "A  " and "AB" becomes "AB ".
        ' When the two-thirds box is checked, taille2tiers is used with left alignment; otherwise
        ' taillenormale is used, centred.
        If Texte.Text.Length = 1 Then
            If image2tierscheck.Checked Then
                Textebox1.Font = New Font(police, CSng(taille2tiers))
                Textebox1.Text = Texte.Text & "  "
                Textebox1.TextAlign = ContentAlignment.MiddleLeft
            Else
                Textebox1.Font = New Font(police, CSng(taillenormale))
                Textebox1.Text = Texte.Text & "  "
                Textebox1.TextAlign = ContentAlignment.MiddleCenter
            End If
        ElseIf Texte.Text.Length = 2 Then
            If image2tierscheck.Checked Then
                Textebox1.Font = New Font(police, CSng(taille2tiers))
                Textebox1.Text = Texte.Text & " "
                Textebox1.TextAlign = ContentAlignment.MiddleLeft
            Else
                Textebox1.Font = New Font(police, CSng(taillenormale))
                Textebox1.Text = Texte.Text & " "
                Textebox1.TextAlign = ContentAlignment.MiddleCenter
            End If

        ElseIf Texte.Text.Length = 3 Then
            If image2tierscheck.Checked Then
                Textebox1.Font = New Font(police, CSng(taille2tiers))
                Textebox1.Text = Texte.Text
                Textebox1.TextAlign = ContentAlignment.MiddleLeft
            Else
                Textebox1.Font = New Font(police, CSng(taillenormale))
                Textebox1.Text = Texte.Text
                Textebox1.TextAlign = ContentAlignment.MiddleCenter
            End If
        ElseIf Texte.Text.Length = 0 Then
            ' With empty text, saving is blocked and the label stays blank, since it was cleared
            ' above.
            MsgBox("Veuillez saisir du Texte SVP")
            editsave.Enabled = False
            Exit Sub
        End If

        ' This line is also reached for text longer than three characters. No branch matches that
        ' case, so the label stays blank while saving is still enabled.
        editsave.Enabled = True
    End Sub
End Class
