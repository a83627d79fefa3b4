' Lets the user swap two numbered image slots in the folder given by chemindossier, open a library
' or import form, and resize bitmaps. A swap takes two clicks. echange_Click records the slot
' under the scroll bar and its type (T when CheckBox1 is checked, B otherwise). avecimage_Click
' then reads the slot scrolled to next and exchanges the files on disk. Each slot is a pair of
' bitmaps, {n}.bmp and {n}+.bmp, and type-T slots use the names Texte{n}.bmp and Texte{n}+.bmp.
' When the two slots are of different kinds, the ImageType entries in RVConfigurator.ini are
' rewritten to match the moved files.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Data.SqlTypes
Imports System.Web.Mail
Imports System.Net.Mail
Imports System.Web.Mail.SmtpMail

Partial Public Class Menu_General

    Inherits System.Windows.Forms.Form


#Region " Code généré par le Concepteur Windows Form "



#End Region
    ''' <summary>
    ''' First step of a swap: the scroll bar value becomes the source slot and, provisionally, the
    ''' destination, which avecimage_Click overwrites with the slot scrolled to next.
    ''' </summary>
    Private Sub echange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles echange.Click
        imageinit.Text = ascenseur.Value
        imagedest.Text = ascenseur.Value


        ' The checkbox state at this moment sets the source type in both TypeInit and TypeDest,
        ' and avecimage_Click compares them to choose between a same-kind swap and a mixed swap.
        If CheckBox1.Checked Then
            TypeInit.Text = "T"
            TypeDest.Text = "T"
        Else
            TypeInit.Text = "B"
            TypeDest.Text = "B"
        End If
        ' Disabling echange until avecimage_Click finishes stops a second click from replacing the
        ' recorded source slot in the middle of a swap; avecimage_Click re-enables it at its end.
        echange.Enabled = False
        avecimage.Visible = True
        imagedest.Visible = True
        TypeInit.Visible = False

    End Sub
    ''' <summary>
    ''' Second step of a swap. The exchange goes through temporary copies: the source pair goes to
    ''' tmp files, the destination pair is copied over the source names, the tmp files are copied
    ''' over the destination names, and the tmp files are deleted. Every path, including the error
    ''' messages, ends by hiding the swap controls, clearing the source fields and re-enabling
    ''' echange, so a rejected attempt must be restarted from echange_Click.
    ''' </summary>
    Private Sub avecimage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles avecimage.Click

        imagedest.Text = ascenseur.Value
        Dim chemin As String
        chemin = chemindossier.Text
        ' Choosing the source slot again is rejected, since the tmp round trip would only copy a
        ' pair onto itself.
        If imagedest.Text <> imageinit.Text Then

            ' At this point CheckBox1 reflects the slot now displayed, the destination, and
            ' selects which file naming is expected for it.
            If CheckBox1.Checked Then
                'copie
                If TypeInit.Text = TypeDest.Text Then
                    ' All four files must exist, and And evaluates every test; if any file is
                    ' missing, nothing is copied and only the message is shown.
                    If File.Exists(chemin & "\Texte" & imageinit.Text & ".bmp") And File.Exists(chemin & "\Texte" & imageinit.Text & "+.bmp") And File.Exists(chemin & "\Texte" & imagedest.Text & ".bmp") And File.Exists(chemin & "\Texte" & imagedest.Text & "+.bmp") Then
                        FileSystem.FileCopy(chemin & "\Texte" & imageinit.Text & ".bmp", chemin & "\tmpTexte" & imageinit.Text & ".bmp")
                        FileSystem.FileCopy(chemin & "\Texte" & imageinit.Text & "+.bmp", chemin & "\tmpTexte" & imageinit.Text & "+.bmp")
                        ' Image.FromFile keeps its file locked while the Image lives, so the
                        ' displayed images are released and a collection is forced before their
                        ' files are overwritten.
                        Textebox1.Image = Nothing
                        PictureBox1.Image = Nothing
                        GC.Collect()
                        Attente(100)
                        FileSystem.FileCopy(chemin & "\Texte" & imagedest.Text & ".bmp", chemin & "\Texte" & imageinit.Text & ".bmp")
                        FileSystem.FileCopy(chemin & "\Texte" & imagedest.Text & "+.bmp", chemin & "\Texte" & imageinit.Text & "+.bmp")
                        Textebox1.Image = Nothing
                        PictureBox1.Image = Nothing
                        GC.Collect()
                        Attente(100)
                        FileSystem.FileCopy(chemin & "\tmpTexte" & imageinit.Text & ".bmp", chemin & "\Texte" & imagedest.Text & ".bmp")
                        FileSystem.FileCopy(chemin & "\tmpTexte" & imageinit.Text & "+.bmp", chemin & "\Texte" & imagedest.Text & "+.bmp")

                        Textebox1.Image = Nothing
                        PictureBox1.Image = Nothing
                        GC.Collect()
                        Attente(100)
                        ' The displays are reloaded from the slot under the scroll bar, which is
                        ' the destination, so they show the files that just arrived there.
                        PictureBox1.Image = Image.FromFile(chemin & "\Texte" & ascenseur.Value & ".bmp")
                        Textebox1.Image = Image.FromFile(chemin & "\Texte" & ascenseur.Value & "+.bmp")
                        Kill(chemin & "\tmpTexte" & imageinit.Text & ".bmp")
                        Kill(chemin & "\tmpTexte" & imageinit.Text & "+.bmp")

                    Else
                        MsgBox("Rien à échanger ici")
                    End If
                ElseIf File.Exists(chemin & "\" & imageinit.Text & ".bmp") And File.Exists(chemin & "\" & imageinit.Text & "+.bmp") And File.Exists(chemin & "\Texte" & imagedest.Text & ".bmp") And File.Exists(chemin & "\Texte" & imagedest.Text & "+.bmp") Then
                    ' Mixed swap with a plain source and a text destination. For source 3 and
                    ' destination 5: 3.bmp goes to tmp3.bmp, Texte5.bmp is copied to Texte3.bmp,
                    ' and tmp3.bmp is copied to 5.bmp. The original 3.bmp and Texte5.bmp stay on
                    ' disk.
                    FileSystem.FileCopy(chemin & "\" & imageinit.Text & ".bmp", chemin & "\tmp" & imageinit.Text & ".bmp")
                    FileSystem.FileCopy(chemin & "\" & imageinit.Text & "+.bmp", chemin & "\tmp" & imageinit.Text & "+.bmp")
                    ImagePrincipale.Image = Nothing
                    PictureBox1.Image = Nothing
                    GC.Collect()
                    Attente(100)
                    FileSystem.FileCopy(chemin & "\Texte" & imagedest.Text & ".bmp", chemin & "\Texte" & imageinit.Text & ".bmp")
                    FileSystem.FileCopy(chemin & "\Texte" & imagedest.Text & "+.bmp", chemin & "\Texte" & imageinit.Text & "+.bmp")

                    ImagePrincipale.Image = Nothing
                    PictureBox1.Image = Nothing
                    GC.Collect()
                    Attente(100)
                    FileSystem.FileCopy(chemin & "\tmp" & imageinit.Text & ".bmp", chemin & "\" & imagedest.Text & ".bmp")
                    FileSystem.FileCopy(chemin & "\tmp" & imageinit.Text & "+.bmp", chemin & "\" & imagedest.Text & "+.bmp")
                    ImagePrincipale.Image = Nothing
                    PictureBox1.Image = Nothing
                    GC.Collect()
                    Attente(100)
                    PictureBox1.Image = Image.FromFile(chemin & "\" & ascenseur.Value & ".bmp")
                    ImagePrincipale.Image = Image.FromFile(chemin & "\" & ascenseur.Value & "+.bmp")
                    Kill(chemin & "\tmp" & imageinit.Text & ".bmp")
                    Kill(chemin & "\tmp" & imageinit.Text & "+.bmp")


                    ' Str of a positive integer starts with a space, hence the Trim, so
                    ' destination 5 gives section "Image5". The destination now holds plain
                    ' bitmaps and is marked B, while the source now holds text bitmaps and is
                    ' marked T.
                    Dim int1 As Integer = CInt(imagedest.Text)
                    Dim int2 As Integer = CInt(imageinit.Text)
                    Put_Private_Profile_String("Image" & Trim(Str(int1)), "ImageType", "B", (chemindossier.Text & "\RVConfigurator.ini"))
                    Put_Private_Profile_String("Image" & Trim(Str(int2)), "ImageType", "T", (chemindossier.Text & "\RVConfigurator.ini"))
                    ' Unchecking the box and showing ImagePrincipale instead of Textebox1 matches
                    ' the display to the plain pair just loaded for the destination.
                    CheckBox1.Checked = False
                    Textebox1.Visible = False
                    ImagePrincipale.Visible = True
                Else
                    MsgBox("Rien à échanger ici")
                End If

            Else
                ' With the box unchecked, the displayed destination is a plain slot named {n}.bmp
                ' without the Texte prefix.
                If TypeInit.Text = TypeDest.Text Then
                    If File.Exists(chemin & "\" & imageinit.Text & ".bmp") And File.Exists(chemin & "\" & imageinit.Text & "+.bmp") And File.Exists(chemin & "\" & imagedest.Text & ".bmp") And File.Exists(chemin & "\" & imagedest.Text & "+.bmp") Then
                        FileSystem.FileCopy(chemin & "\" & imageinit.Text & ".bmp", chemin & "\tmp" & imageinit.Text & ".bmp")
                        FileSystem.FileCopy(chemin & "\" & imageinit.Text & "+.bmp", chemin & "\tmp" & imageinit.Text & "+.bmp")
                        ' Unlike the other branches, this one disposes the loaded images before
                        ' dropping them, so their file locks are released without relying on the
                        ' collector, and it never calls Attente.
                        If ImagePrincipale.Image IsNot Nothing Then ImagePrincipale.Image.Dispose()
                        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                        ImagePrincipale.Image = Nothing
                        PictureBox1.Image = Nothing
                        GC.Collect()

                        FileSystem.FileCopy(chemin & "\" & imagedest.Text & ".bmp", chemin & "\" & imageinit.Text & ".bmp")
                        FileSystem.FileCopy(chemin & "\" & imagedest.Text & "+.bmp", chemin & "\" & imageinit.Text & "+.bmp")

                        ImagePrincipale.Image = Nothing
                        PictureBox1.Image = Nothing
                        GC.Collect()

                        FileSystem.FileCopy(chemin & "\tmp" & imageinit.Text & ".bmp", chemin & "\" & imagedest.Text & ".bmp")
                        FileSystem.FileCopy(chemin & "\tmp" & imageinit.Text & "+.bmp", chemin & "\" & imagedest.Text & "+.bmp")
                        ImagePrincipale.Image = Nothing
                        PictureBox1.Image = Nothing
                        GC.Collect()
                        PictureBox1.Image = Image.FromFile(chemin & "\" & ascenseur.Value & ".bmp")
                        ImagePrincipale.Image = Image.FromFile(chemin & "\" & ascenseur.Value & "+.bmp")
                        Kill(chemin & "\tmp" & imageinit.Text & ".bmp")
                        Kill(chemin & "\tmp" & imageinit.Text & "+.bmp")
                    Else
                        MsgBox("Rien à échanger ici")
                    End If
                ElseIf File.Exists(chemin & "\Texte" & imageinit.Text & ".bmp") And File.Exists(chemin & "\Texte" & imageinit.Text & "+.bmp") And File.Exists(chemin & "\" & imagedest.Text & ".bmp") And File.Exists(chemin & "\" & imagedest.Text & "+.bmp") Then

                    ' Mixed swap the other way round, with a text source and a plain destination.
                    ' The source's Texte pair goes to tmpTexte, the destination's plain pair is
                    ' copied over the source's plain names, and the tmpTexte pair becomes the
                    ' destination's Texte pair.
                    FileSystem.FileCopy(chemin & "\Texte" & imageinit.Text & ".bmp", chemin & "\tmpTexte" & imageinit.Text & ".bmp")
                    FileSystem.FileCopy(chemin & "\Texte" & imageinit.Text & "+.bmp", chemin & "\tmpTexte" & imageinit.Text & "+.bmp")
                    ImagePrincipale.Image = Nothing
                    PictureBox1.Image = Nothing
                    GC.Collect()
                    FileSystem.FileCopy(chemin & "\" & imagedest.Text & ".bmp", chemin & "\" & imageinit.Text & ".bmp")
                    FileSystem.FileCopy(chemin & "\" & imagedest.Text & "+.bmp", chemin & "\" & imageinit.Text & "+.bmp")
                    ImagePrincipale.Image = Nothing
                    PictureBox1.Image = Nothing
                    GC.Collect()

                    FileSystem.FileCopy(chemin & "\tmpTexte" & imageinit.Text & ".bmp", chemin & "\Texte" & imagedest.Text & ".bmp")
                    FileSystem.FileCopy(chemin & "\tmpTexte" & imageinit.Text & "+.bmp", chemin & "\Texte" & imagedest.Text & "+.bmp")
                    ImagePrincipale.Image = Nothing
                    PictureBox1.Image = Nothing
                    GC.Collect()
                    ' The destination now holds the text pair, so it is reloaded into PictureBox1
                    ' and Textebox1 rather than ImagePrincipale.
                    PictureBox1.Image = Image.FromFile(chemin & "\Texte" & ascenseur.Value & ".bmp")
                    Textebox1.Image = Image.FromFile(chemin & "\Texte" & ascenseur.Value & "+.bmp")
                    Kill(chemin & "\tmpTexte" & imageinit.Text & ".bmp")
                    Kill(chemin & "\tmpTexte" & imageinit.Text & "+.bmp")
                    Dim int1 As Integer = CInt(imagedest.Text)
                    Dim int2 As Integer = CInt(imageinit.Text)
                    ' The types are written the opposite way from the plain-destination branch:
                    ' destination T, source B.
                    Put_Private_Profile_String("Image" & Trim(Str(int1)), "ImageType", "T", (chemindossier.Text & "\RVConfigurator.ini"))
                    Put_Private_Profile_String("Image" & Trim(Str(int2)), "ImageType", "B", (chemindossier.Text & "\RVConfigurator.ini"))
                    CheckBox1.Checked = True
                    Textebox1.Visible = True
                    ImagePrincipale.Visible = False


                Else

                    MsgBox("Rien à échanger ici")
                End If
            End If
        Else
            MsgBox("Veuillez SVP sélectionner une image différente de celle source")
        End If

        ' Reached after every outcome, success or message, and returns the form to its state
        ' before echange_Click.
        avecimage.Visible = False
        imagedest.Visible = False
        TypeDest.Visible = False
        imageinit.Text = ""
        TypeInit.Text = ""
        echange.Enabled = True
    End Sub


    ''' <summary>
    ''' Hands control to a Bibliotheque form. This form is hidden, not closed, and the folder path
    ''' is passed through the new form's chemin text box.
    ''' </summary>
    Public Sub Bibliothèque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bibliothèque.Click
        Dim formbibliotheque As Bibliotheque
        formbibliotheque = New Bibliotheque
        Dim chemin As String
        chemin = chemindossier.Text
        Me.Visible = False
        formbibliotheque.chemin.Text = chemin
        formbibliotheque.Visible = True
    End Sub
    ''' <summary>
    ''' deuxtiers is visible exactly while image2tierscheck is checked.
    ''' </summary>
    Private Sub image2tierscheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles image2tierscheck.CheckedChanged
        If image2tierscheck.Checked Then
            deuxtiers.Visible = True
        Else
            deuxtiers.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Opens a replacefile form for the displayed slot and hides this form, passing the folder path
    ''' in nomconfig and the slot number in asc. Only slots shown with CheckBox1 unchecked can be
    ''' imported onto; for a text slot only a message is shown.
    ''' </summary>
    Private Sub importimage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles importimage.Click
        Dim remplacefile As replacefile
        remplacefile = New replacefile
        Dim chemin As String
        Dim numerodelimage As String
        If CheckBox1.Checked = False Then
            Me.Visible = False
            chemin = chemindossier.Text
            numerodelimage = ascenseur.Value
            remplacefile.Visible = True
            remplacefile.nomconfig.Text = chemin
            remplacefile.asc.Text = numerodelimage
            ' The displayed images are released so this form does not hold their bitmap files
            ' locked while the other form is open.
            Textebox1.Image = Nothing
            GC.Collect()
            ImagePrincipale.Image = Nothing
            GC.Collect()
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            GC.Collect()

        Else
            MsgBox("Vous ne pouvez pas importer sur une image de type texte")
        End If


    End Sub
    ''' <summary>
    ''' Returns a new bitmap of exactly nouvelleTaille with the whole source stretched into it,
    ''' without keeping the aspect ratio. For example, an 800×600 source resized to 400×400 is
    ''' halved horizontally and scaled by two thirds vertically. The source is not disposed here,
    ''' and the caller owns the returned bitmap.
    ''' </summary>
    Public Shared Function RedimImage(ByVal source As _
System.Drawing.Bitmap, ByVal nouvelleTaille _
As System.Drawing.Size) As System.Drawing.Bitmap
        ' Création d'une bitmap vierge de la taille voulue.
        Dim bmp As New System.Drawing.Bitmap( _
        nouvelleTaille.Width, nouvelleTaille.Height)
        ' Création d'un outil de dessin sur notre bmp
        Dim g As Drawing.Graphics = Drawing.Graphics.FromImage(bmp)
        ' On lui applique l'image voulue
        g.DrawImage(source, New Drawing.Rectangle(New _
        Drawing.Point(0, 0), nouvelleTaille))
        ' On libère les ressources gdi+
        g.Dispose()
        ' On retourne le bmp redimensionné
        Return bmp
    End Function
End Class
