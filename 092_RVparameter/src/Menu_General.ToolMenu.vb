' Handles three kinds of click on the main form: stepping the image slot down, choosing a drawing
' tool, and opening the settings form. Stepping down reads the slot's type from RVConfigurator.ini
' in the folder named by chemindossier. It then loads either a bitmap pair or a text-image pair
' from that folder into ImagePrincipale, Textebox1 and PictureBox1, and records the slot and type
' in imagedest and TypeDest. The tool handlers switch the editX1/editX2 control pairs so that only
' the chosen tool shows its 2 control. The settings handler passes the folder path and port to a
' new paramètres form, clears the edit tools and pictures, and hides this form.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Moves to the previous slot. ascenseur.Value is the current slot number, and slot 1 is the
    ''' floor, where only a message is shown.
    ''' </summary>
    Private Sub ascensdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ascensdown.Click
        If ascenseur.Value <> 1 Then

            'baisser les pieds
            ascenseur.Value = ascenseur.Value - 1

            'modifier l'affichage
            Etage.Text = "Image " & ascenseur.Value

            'racuperer le repertoire de travail
            Dim currentdir As String
            currentdir = Directory.GetCurrentDirectory()

            'j'enleve le bouton save
            Me.editsave.Enabled = False
            Dim NomFichierT As String
            Dim NomFichier As String 'chemin complet du fichier image à ouvrir
            Dim NomFichier2 As String
            Dim adresse As String 'chemin complet du fichier image par defaut
            Dim adresse2 As String
            'changement de ligne
            If ascenseur.Value < 10 Then
                ' The label is padded to two digits, replacing the unpadded text set just above,
                ' so slot 7 reads "Image 07" and slot 12 reads "Image 12".
                Etage.Text = "Image 0" & ascenseur.Value
            Else
                Etage.Text = "Image " & ascenseur.Value
            End If
            'recuperation des 2 noms de fichiers possibles
            NomFichier = Me.chemindossier.Text & "\" & ascenseur.Value & ".bmp"
            ' File names use the plain number with no padding, so slot 7 gives 7.bmp and 7+.bmp in
            ' the working folder.
            NomFichier2 = Me.chemindossier.Text & "\" & ascenseur.Value & "+.bmp"

            ' 0.bmp is what both boxes show when a slot lacks either of its two files.
            adresse = Me.chemindossier.Text & "\" & "0" & ".bmp"
            ' Text slots use their own pair, for example Texte7.bmp and Texte7+.bmp for slot 7.
            NomFichierT = Me.chemindossier.Text & "\Texte" & ascenseur.Value & ".bmp"
            adresse2 = Me.chemindossier.Text & "\Texte" & ascenseur.Value & "+.bmp"

            Dim Up As String
            Dim Zeichenkette As String

            Call RVProc.Get_Private_Profile_String("General", "NbImage", 32, Up, chemindossier.Text & "\RVConfigurator.ini")
            ' Str puts a leading space before a positive number and Trim removes it, so slot 7
            ' reads section [Image7], key ImageType, with "T" passed as the default argument.
            Call RVProc.Get_Private_Profile_String("Image" & Trim(Str(ascenseur.Value)), "ImageType", "T", Zeichenkette, chemindossier.Text & "\RVConfigurator.ini")

            Dim text As String

            text = Mid(Zeichenkette, 1, 1) & "-" & Str(Len(Zeichenkette))

            ' The bitmaps shown until now are kept here so they can be released once replaced.
            Dim anciennesImages() As Image = {Me.ImagePrincipale.Image, Me.PictureBox1.Image, Me.Textebox1.Image}

            ' Only a trimmed value of exactly "B" selects bitmap mode; "T", an empty value or
            ' anything else takes the text branch.
            If Trim(Zeichenkette) = "B" Then

                Me.CheckBox1.Checked = False
                Me.ImagePrincipale.Visible = True
                Me.Textebox1.Image = Nothing
                Me.Textebox1.Text = Nothing
                Me.Textebox1.Visible = False

                Me.Texte.Enabled = False
                Me.Texte.Text = ""

                ' imagedest and TypeDest record which slot and which kind are now displayed;
                ' editsave is enabled only on this bitmap branch.
                Me.imagedest.Text = ascenseur.Value
                Me.TypeDest.Text = "B"


                Me.editsave.Enabled = True

                ' When both slot files exist, the main picture gets the "+" variant and the preview
                ' gets the plain file.
                If File.Exists(NomFichier) = True AndAlso File.Exists(NomFichier2) = True Then

                    Me.Textebox1.Image = Nothing
                    Me.ImagePrincipale.Image = Image.FromFile(NomFichier2)
                    Me.PictureBox1.Image = Image.FromFile(NomFichier)
                Else
                    Me.Textebox1.Image = Nothing
                    ' 0.bmp is loaded twice, so each box gets its own Image object and the later
                    ' Dispose loop can release each one separately. Image.FromFile raises when the
                    ' file is missing, so 0.bmp must exist whenever a slot is incomplete.
                    Me.ImagePrincipale.Image = Image.FromFile(adresse)
                    Me.PictureBox1.Image = Image.FromFile(adresse)

                End If
            Else
                ' Text mode hides the main picture and ticks CheckBox1. Textebox1 then carries the
                ' text image and Texte is enabled for input.
                Me.CheckBox1.Checked = True
                Me.ImagePrincipale.Visible = False
                Me.ImagePrincipale.Image = Nothing
                Me.Textebox1.Text = Nothing
                Me.Textebox1.Visible = True

                Me.Texte.Enabled = True
                Me.Texte.Text = ""

                Me.imagedest.Text = ascenseur.Value
                Me.TypeDest.Text = "T"
                Me.editsave.Enabled = False

                ' When "TexteN.bmp" and "TexteN+.bmp" both exist, the text label gets the "+"
                ' variant and the preview gets the plain one.
                If File.Exists(NomFichierT) = True AndAlso File.Exists(adresse2) = True Then

                    Me.ImagePrincipale.Image = Nothing
                    Me.Textebox1.Image = Image.FromFile(adresse2)
                    Me.PictureBox1.Image = Image.FromFile(NomFichierT)
                Else
                    Me.ImagePrincipale.Image = Nothing
                    ' Same fallback as the bitmap branch, with Textebox1 taking the place of
                    ' ImagePrincipale.
                    Me.Textebox1.Image = Image.FromFile(adresse)
                    Me.PictureBox1.Image = Image.FromFile(adresse)
                End If
            End If

            ' Disposal runs only after the controls hold their new images, so no control is left
            ' pointing at a released bitmap. Disposing also frees the files that Image.FromFile
            ' keeps open.
            For Each ancienne As Image In anciennesImages
                If ancienne IsNot Nothing Then ancienne.Dispose()
            Next
        Else
            ' Reached only when the slot is already 1; the value and the displayed images stay
            ' unchanged.
            MsgBox("Vous n'irez pas plus bas")
        End If
    End Sub


    ''' <summary>
    ''' Selects the pencil: editpencil2 is shown in place of editpencil1, and every other drawing
    ''' tool is set back to its 1 control. The handlers that follow repeat this swap for line, empty
    ''' circle, full circle, empty rectangle, full rectangle and filling.
    ''' </summary>
    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        Me.editpencil1.Visible = False
        Me.editpencil2.Visible = True

        Me.editline1.Visible = True
        Me.editline2.Visible = False

        Me.editemptyrectangle1.Visible = True
        Me.editemptyrectangle2.Visible = False
        Me.editfullrectangle1.Visible = True
        Me.editfullrectangle2.Visible = False
        Me.editemptycircle1.Visible = True
        Me.editemptycircle2.Visible = False
        Me.editfullcircle1.Visible = True
        Me.editfullcircle2.Visible = False
        Me.editfilling1.Visible = True
        Me.editfilling2.Visible = False
    End Sub


    ''' <summary>
    ''' Line tool, the same swap as the pencil handler.
    ''' </summary>
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        Me.editline1.Visible = False
        Me.editline2.Visible = True

        Me.editfilling1.Visible = True
        Me.editfilling2.Visible = False
        Me.editpencil1.Visible = True
        Me.editpencil2.Visible = False
        Me.editemptyrectangle1.Visible = True
        Me.editemptyrectangle2.Visible = False
        Me.editfullrectangle1.Visible = True
        Me.editfullrectangle2.Visible = False
        Me.editemptycircle1.Visible = True
        Me.editemptycircle2.Visible = False
        Me.editfullcircle1.Visible = True
        Me.editfullcircle2.Visible = False
    End Sub


    ''' <summary>
    ''' Empty circle tool.
    ''' </summary>
    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        Me.editemptycircle1.Visible = False
        Me.editemptycircle2.Visible = True

        Me.editfullrectangle1.Visible = True
        Me.editfullrectangle2.Visible = False
        Me.editemptyrectangle1.Visible = True
        Me.editemptyrectangle2.Visible = False
        Me.editline1.Visible = True
        Me.editline2.Visible = False
        Me.editfilling1.Visible = True
        Me.editfilling2.Visible = False
        Me.editpencil1.Visible = True
        Me.editpencil2.Visible = False
        Me.editfullcircle1.Visible = True
        Me.editfullcircle2.Visible = False
    End Sub


    ''' <summary>
    ''' Full circle tool.
    ''' </summary>
    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        Me.editfullcircle1.Visible = False
        Me.editfullcircle2.Visible = True

        Me.editemptycircle1.Visible = True
        Me.editemptycircle2.Visible = False
        Me.editfullrectangle1.Visible = True
        Me.editfullrectangle2.Visible = False
        Me.editemptyrectangle1.Visible = True
        Me.editemptyrectangle2.Visible = False
        Me.editline1.Visible = True
        Me.editline2.Visible = False
        Me.editfilling1.Visible = True
        Me.editfilling2.Visible = False
        Me.editpencil1.Visible = True
        Me.editpencil2.Visible = False
    End Sub


    ''' <summary>
    ''' Empty rectangle tool.
    ''' </summary>
    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        Me.editemptyrectangle1.Visible = False
        Me.editemptyrectangle2.Visible = True

        Me.editline1.Visible = True
        Me.editline2.Visible = False
        Me.editfilling1.Visible = True
        Me.editfilling2.Visible = False
        Me.editpencil1.Visible = True
        Me.editpencil2.Visible = False
        Me.editfullrectangle1.Visible = True
        Me.editfullrectangle2.Visible = False
        Me.editemptycircle1.Visible = True
        Me.editemptycircle2.Visible = False
        Me.editfullcircle1.Visible = True
        Me.editfullcircle2.Visible = False
    End Sub


    ''' <summary>
    ''' Full rectangle tool.
    ''' </summary>
    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        Me.editfullrectangle1.Visible = False
        Me.editfullrectangle2.Visible = True

        Me.editemptyrectangle1.Visible = True
        Me.editemptyrectangle2.Visible = False
        Me.editline1.Visible = True
        Me.editline2.Visible = False
        Me.editfilling1.Visible = True
        Me.editfilling2.Visible = False
        Me.editpencil1.Visible = True
        Me.editpencil2.Visible = False
        Me.editemptycircle1.Visible = True
        Me.editemptycircle2.Visible = False
        Me.editfullcircle1.Visible = True
        Me.editfullcircle2.Visible = False
    End Sub


    ''' <summary>
    ''' Filling tool.
    ''' </summary>
    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        Me.editfilling1.Visible = False
        Me.editfilling2.Visible = True

        Me.editpencil1.Visible = True
        Me.editpencil2.Visible = False
        Me.editline1.Visible = True
        Me.editline2.Visible = False
        Me.editemptyrectangle1.Visible = True
        Me.editemptyrectangle2.Visible = False
        Me.editfullrectangle1.Visible = True
        Me.editfullrectangle2.Visible = False
        Me.editemptycircle1.Visible = True
        Me.editemptycircle2.Visible = False
        Me.editfullcircle1.Visible = True
        Me.editfullcircle2.Visible = False
    End Sub


    ''' <summary>
    ''' Serves both the menu item and settingsbuton. The new paramètres form receives the working
    ''' folder and the port text before it is made visible.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click, settingsbuton.Click
        Dim nouv As New paramètres
        nouv.Label1.Text = Me.chemindossier.Text
        nouv.portrecup.Text = Me.port.Text
        ' Hides editsave and the 1 control of every edit tool; the 2 controls keep whatever
        ' visibility they had.
        Me.editsave.Visible = False
        Me.editerase1.Visible = False
        Me.editfilling1.Visible = False
        Me.editblack1.Visible = False
        Me.editwhite1.Visible = False
        Me.editpencil1.Visible = False
        Me.editline1.Visible = False
        Me.editemptyrectangle1.Visible = False
        Me.editfullrectangle1.Visible = False
        Me.editemptycircle1.Visible = False
        Me.editfullcircle1.Visible = False
        ' Clearing the three boxes drops their references to the loaded bitmaps. Nothing here
        ' calls Dispose, so their release, including the files Image.FromFile holds, is left to
        ' the garbage collector, and GC.Collect asks it to run.
        Me.Textebox1.Image = Nothing
        GC.Collect()
        Me.ImagePrincipale.Image = Nothing
        GC.Collect()
        Me.PictureBox1.Image = Nothing
        GC.Collect()
        ' This form is only hidden, not closed, so its controls keep their values while paramètres
        ' is shown without blocking.
        Me.Visible = False
        nouv.Visible = True
    End Sub
End Class
