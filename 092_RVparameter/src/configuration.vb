' Lists candidate configuration folders under the program's install directory and, when one is
' confirmed, prepares and shows a Menu_General form for it. Load fills the config list with the
' subfolders that are not in a fixed set of helper folders. OKbuton_Click sets the menu to image
' 1, enables its commands, reads the port and the type of image 1 from RVConfigurator.ini in the
' folder, and loads either the bitmap pair or the text pair of previews. Before most image swaps
' the old image goes through LibererImage, which disposes it and so releases its file.
Option Strict Off
Option Explicit On
Partial Public Class configuration

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


    Public Sub configuration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rep As String
        Dim c As Integer
        Dim dirs() As String
        rep = "C:\Program Files\MELBENOR\RVConfigurator\"
        ' GetDirectories returns full paths, so each exclusion below compares against the complete
        ' path text, and a folder is added to config only when it matches none of them.
        dirs = System.IO.Directory.GetDirectories(rep)
        Console.WriteLine(Me.Name)
        For c = 0 To dirs.GetUpperBound(0)
            If dirs(c) <> "C:\Program Files\MELBENOR\RVConfigurator\help" And dirs(c) <> "C:\Program Files\MELBENOR\RVConfigurator\obj" And dirs(c) <> "C:\Program Files\MELBENOR\RVConfigurator\Images" And dirs(c) <> "C:\Program Files\MELBENOR\RVConfigurator\obj" And dirs(c) <> "C:\Program Files\MELBENOR\RVConfigurator\New" And dirs(c) <> "C:\Program Files\MELBENOR\RVConfigurator\Web References" Then
                config.Items.Add(dirs(c))
            End If
        Next

    End Sub
    ''' <summary>
    ''' One Menu_General instance is created with this form and kept for its lifetime, so every OK
    ''' click reconfigures and shows that same menu.
    ''' </summary>
    Private Menu_General As New Menu_General
    Public Sub OKbuton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OKbuton.Click
        Dim chemin_dossier As String

        ' config.Text is whatever the list shows or the user typed, so it may name a folder that
        ' was not listed, or be empty.
        chemin_dossier = config.Text

        ' The scroll value is set to 1 before the paths are built, so for a folder C:\X they
        ' become C:\X\Texte1.bmp, C:\X\Texte1+.bmp and C:\X\0.bmp. Unlike in Bibliotheque,
        ' chemin_img_env holds the + file here and chemin_img_haute the fallback 0.bmp.
        Menu_General.ascenseur.Value = 1
        Dim chemin_img, chemin_img_haute, chemin_img_env As String
        Dim chemin_texte, chemin_textepere As String
        chemin_img = chemin_dossier & "\" & "Texte" & Menu_General.ascenseur.Value & ".bmp"
        chemin_img_env = chemin_dossier & "\" & "Texte" & Menu_General.ascenseur.Value & "+.bmp"
        chemin_img_haute = chemin_dossier & "\" & "0.bmp"
        Menu_General.echange.Visible = True
        Menu_General.imageinit.Visible = True

        ' An empty folder name skips all enabling and loading and only shows the menu with a
        ' prompt in Etage.
        If chemin_dossier <> "" Then

            Menu_General.ascensdown.Enabled = True
            Menu_General.ascensup.Enabled = True
            Menu_General.ascenseur.Enabled = True
            Menu_General.editbuton.Enabled = True
            Menu_General.downloadbuton.Enabled = True
            Menu_General.downloadbutontot.Enabled = True
            Menu_General.uploadbuton.Enabled = True
            Menu_General.uploadbutontot.Enabled = True
            Menu_General.importimage.Enabled = True
            Menu_General.settingsbuton.Enabled = True
            Menu_General.policebutton.Enabled = True
            Menu_General.tablebutton.Enabled = True
            Menu_General.newmenu.Enabled = True
            Menu_General.MenuItem3.Enabled = True
            Menu_General.MenuItem4.Enabled = True
            Menu_General.MenuItem7.Enabled = True
            Menu_General.MenuItem9.Enabled = True
            Menu_General.MenuItem2.Enabled = True
            Menu_General.MenuItem14.Enabled = True
            Menu_General.MenuItem10.Enabled = True
            Menu_General.MenuItem5.Enabled = True
            Menu_General.MenuItem11.Enabled = True

            'on verifie si on a des images

            If System.IO.File.Exists(chemin_img) AndAlso System.IO.File.Exists(chemin_img_env) Then
                Menu_General.chemindossier.Text = chemin_dossier
                LibererImage(Menu_General.ImagePrincipale)
                LibererImage(Menu_General.PictureBox1)
                Menu_General.ImagePrincipale.Image = Image.FromFile(chemin_img_env)
                Menu_General.PictureBox1.Image = Image.FromFile(chemin_img)
            Else
                Menu_General.chemindossier.Text = chemin_dossier
                LibererImage(Menu_General.ImagePrincipale)
                LibererImage(Menu_General.PictureBox1)
                Menu_General.ImagePrincipale.Image = Image.FromFile(chemin_img_haute)
                Menu_General.PictureBox1.Image = Image.FromFile(chemin_img_haute)
                Menu_General.Etage.Text = "Image 01"
            End If
            Menu_General.Etage.Text = "Image 01"

            ' Paths are rebuilt from the folder now stored in chemindossier: for image 1 they are
            ' 1.bmp, 1+.bmp, 0.bmp, Texte1.bmp and Texte1+.bmp.
            chemin_img = Menu_General.chemindossier.Text & "\" & Menu_General.ascenseur.Value & ".bmp"
            chemin_img_env = Menu_General.chemindossier.Text & "\" & Menu_General.ascenseur.Value & "+.bmp"
            chemin_img_haute = Menu_General.chemindossier.Text & "\" & "0.bmp"
            chemin_texte = Menu_General.chemindossier.Text & "\" & "Texte" & Menu_General.ascenseur.Value & ".bmp"
            chemin_textepere = Menu_General.chemindossier.Text & "\" & "Texte" & Menu_General.ascenseur.Value & "+.bmp"

            Dim NbImage, port As String
            Dim ImageType As String
            Call Get_Private_Profile_String("General", "NbImage", 32, NbImage, Menu_General.chemindossier.Text & "\RVConfigurator.ini")
            ' Str(1) gives " 1" with a leading space, so Trim is needed for the section name to
            ' read Image1.
            Call Get_Private_Profile_String("Image" & Trim(Str(Menu_General.ascenseur.Value)), "ImageType", "T", ImageType, Menu_General.chemindossier.Text & "\RVConfigurator.ini")
            Dim TypeImage As String
            TypeImage = Mid(ImageType, 1, 1) & "-" & Str(Len(ImageType))

            Call Get_Private_Profile_String("communication", "port", "COM1", port, Menu_General.chemindossier.Text & "\RVConfigurator.ini")
            Menu_General.port.Text = port

            ' Only a trimmed value of exactly B selects the bitmap layout; any other value, such
            ' as T, selects the text layout, with CheckBox1 checked and Textebox1 shown instead of
            ' ImagePrincipale.
            If Trim(ImageType) = "B" Then
                Menu_General.CheckBox1.Checked = False
                Menu_General.ImagePrincipale.Visible = True
                ' Textebox1's image is released before the control is hidden, so the hidden
                ' control holds no open file.
                LibererImage(Menu_General.Textebox1)
                Menu_General.Textebox1.Text = Nothing
                Menu_General.Textebox1.Visible = False
                Menu_General.Texte.Enabled = False
                Menu_General.Texte.Text = ""

                ' A bitmap frame shows n+.bmp large and n.bmp small, or 0.bmp in both when either
                ' is missing.
                If System.IO.File.Exists(chemin_img) AndAlso System.IO.File.Exists(chemin_img_env) Then
                    Menu_General.Textebox1.Image = Nothing
                    LibererImage(Menu_General.ImagePrincipale)
                    LibererImage(Menu_General.PictureBox1)
                    Menu_General.ImagePrincipale.Image = Image.FromFile(chemin_img_env)
                    Menu_General.PictureBox1.Image = Image.FromFile(chemin_img)
                Else
                    Menu_General.Textebox1.Image = Nothing
                    LibererImage(Menu_General.ImagePrincipale)
                    LibererImage(Menu_General.PictureBox1)
                    Menu_General.ImagePrincipale.Image = Image.FromFile(chemin_img_haute)
                    Menu_General.PictureBox1.Image = Image.FromFile(chemin_img_haute)
                End If
            Else
                Menu_General.CheckBox1.Checked = True
                Menu_General.ImagePrincipale.Visible = False
                LibererImage(Menu_General.ImagePrincipale)
                Menu_General.Textebox1.Text = Nothing
                Menu_General.Textebox1.Visible = True
                Menu_General.Texte.Enabled = True
                Menu_General.Texte.Text = ""

                ' A text frame shows Texten+.bmp and Texten.bmp, or 0.bmp in both when either is
                ' missing.
                If System.IO.File.Exists(chemin_texte) AndAlso System.IO.File.Exists(chemin_textepere) Then
                    Menu_General.ImagePrincipale.Image = Nothing
                    LibererImage(Menu_General.Textebox1)
                    LibererImage(Menu_General.PictureBox1)
                    ' In this layout Textebox1 takes the large + image, in the place
                    ' ImagePrincipale has for bitmaps.
                    Menu_General.Textebox1.Image = Image.FromFile(chemin_textepere)
                    Menu_General.PictureBox1.Image = Image.FromFile(chemin_texte)
                Else
                    Menu_General.ImagePrincipale.Image = Nothing
                    LibererImage(Menu_General.Textebox1)
                    LibererImage(Menu_General.PictureBox1)
                    Menu_General.Textebox1.Image = Image.FromFile(chemin_img_haute)
                    Menu_General.PictureBox1.Image = Image.FromFile(chemin_img_haute)
                End If

            End If
            Me.Visible = False
            Menu_General.Visible = True
            Menu_General.Etage.Text = "Image 01"
        Else
            MsgBox("Veuillez renseigner le chemin du dossier SVP")
            LibererImage(Menu_General.Textebox1)
            Me.Visible = False
            Menu_General.Visible = True
            Menu_General.Etage.Text = "Veuillez choisir une config SVP"
        End If
    End Sub

    ''' <summary>
    ''' boite is late-bound under Option Strict Off, so any control exposing an Image property
    ''' works, and one without it fails at run time. The control is cleared before Dispose so it
    ''' never paints a disposed image, and disposing releases the file that Image.FromFile kept
    ''' open.
    ''' </summary>
    Private Sub LibererImage(ByVal boite As Object)
        Dim ancienne As Image = boite.Image
        boite.Image = Nothing
        If Not ancienne Is Nothing Then ancienne.Dispose()
    End Sub
End Class
