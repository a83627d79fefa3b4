' Loads a preview of the first image of the folder in chemin.Text into ImageList1 and ListView1,
' and on Cancel hands control to a new Menu_General form. Loading looks up the Image1 ImageType
' entry of RVConfigurator.ini in that folder and uses Texte1.bmp for type T or 1.bmp otherwise.
' Cancel re-enables the menu's buttons, fills its two picture boxes from the folder's images and
' then hides this form.
Option Strict Off
Option Explicit On
Partial Public Class Bibliotheque

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub Bibliotheque_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim chemin_img, chemin_txt As String
        Dim Form_menu_general As New Menu_General
        i = 1
        Dim NbImage As String
        Call Get_Private_Profile_String("General", "NbImage", 32, NbImage, chemin.Text & "\RVConfigurator.ini")


        Dim ImageType As String
        Dim TypeImage As String
        ' Only image 1 is looked up: the section is Image plus Trim(Str(1)), and Trim removes the
        ' leading space Str puts before positive numbers, giving Image1.
        Call Get_Private_Profile_String("Image" & (Trim(Str(1))), "ImageType", "T", ImageType, chemin.Text & "\RVConfigurator.ini")
        ' TypeImage is the first letter, a dash and Str of the length, so an ImageType of T gives
        ' "T- 1".
        TypeImage = Mid(ImageType, 1, 1) + "-" & Str(Len(ImageType))

        chemin_txt = chemin.Text & "\" & 1 & "0.bmp"
        If Trim(ImageType) = "T" Then
            chemin_img = chemin.Text & "\" & "Texte" & 1 & ".bmp"
            ' The file is copied into a new Bitmap and the loaded Image is disposed by Using, so
            ' the .bmp file is not held open while the copy sits in ImageList1.
            Using img As Image = Image.FromFile(chemin_img)
                ImageList1.Images.Add(New Bitmap(img))
            End Using
            ListView1.Items.Add("1")
        Else
            chemin_img = chemin.Text & "\" & 1 & ".bmp"
            Using img As Image = Image.FromFile(chemin_img)
                ImageList1.Images.Add(New Bitmap(img))
            End Using
            ListView1.Items.Add("1")
        End If

    End Sub


    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Dim chemin_dossier As String

        Dim Form_bibli As New Bibliotheque
        Dim chemin_img, chemin_img_haute, chemin_img_env As String
        ' This is a new Menu_General instance, so the controls enabled below belong to it, and it
        ' is the one made visible at the end.
        Dim Form_menu_general As New Menu_General
        chemin_dossier = chemin.Text
        ' Both preview paths use ascenseur.Value of that new form; with a value of 3 they are
        ' Texte3.bmp and Texte3+.bmp in the folder.
        chemin_img = chemin_dossier & "\" & "Texte" & Form_menu_general.ascenseur.Value & ".bmp"
        chemin_img_haute = chemin_dossier & "\" & "Texte" & Form_menu_general.ascenseur.Value & "+.bmp"
        chemin_img_env = chemin_dossier & "\" & "0.bmp"

        'on dégrise les menus
        Form_menu_general.ascensdown.Enabled = True
        Form_menu_general.ascensup.Enabled = True
        Form_menu_general.ascenseur.Enabled = True
        Form_menu_general.newbuton.Enabled = True
        Form_menu_general.editbuton.Enabled = True
        Form_menu_general.downloadbuton.Enabled = True
        Form_menu_general.downloadbutontot.Enabled = True
        Form_menu_general.uploadbuton.Enabled = True
        Form_menu_general.settingsbuton.Enabled = True


        'on verifie si on a des images

        If System.IO.File.Exists(chemin_img) AndAlso System.IO.File.Exists(chemin_img_haute) Then
            ' When both text images exist the + file fills the large ImagePrincipale and the plain
            ' one PictureBox1; otherwise 0.bmp fills both. Image.FromFile keeps each file open
            ' while its image is shown.
            Form_menu_general.chemindossier.Text = chemin_dossier
            Form_menu_general.ImagePrincipale.Image = Nothing
            Form_menu_general.PictureBox1.Image = Nothing
            Form_menu_general.ImagePrincipale.Image = Image.FromFile(chemin_img_haute)
            Form_menu_general.PictureBox1.Image = Image.FromFile(chemin_img)
            Form_menu_general.Etage.Text = "Image 01"
        Else
            Form_menu_general.chemindossier.Text = chemin_dossier
            Form_menu_general.ImagePrincipale.Image = Nothing
            Form_menu_general.PictureBox1.Image = Nothing
            Form_menu_general.ImagePrincipale.Image = Image.FromFile(chemin_img_env)
            Form_menu_general.PictureBox1.Image = Image.FromFile(chemin_img_env)
            Form_menu_general.Etage.Text = "Image 01"
        End If
        Dim fichier_parametres As New paramètres
        Me.Visible = False
        Form_menu_general.Visible = True
        Form_menu_general.Etage.Text = "Image 01"

    End Sub

End Class
