Imports System.IO


Public Class Policeform
    Inherits System.Windows.Forms.Form

#Region " Code généré par le Concepteur Windows Form "

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Confirms the font choice. The ini writes come after the file names are worked out but before
    ''' the menu is shown, so the menu starts with the chosen settings already written.
    ''' </summary>
    Private Sub Okbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Okbutton.Click
        Dim cheminfichier, fichier, cheminfichiergeneral, fichier1 As String
        ' Each click builds its own menu instance. Its position is set to 1, and that value drives
        ' every file and section name below.
        Dim menu As New Menu_General
        menu.ascenseur.Value = 1

        cheminfichier = Label.Text

        ' When Label.Text is exactly this install path, including the trailing backslash, no names
        ' are computed and fichier stays Nothing. File.Exists returns False for Nothing, so the
        ' fallback 0.bmp is shown instead.
        If cheminfichier <> "C:\Program Files\MELBENOR\RVConfigurator\" Then
            Dim maditionnesslabelvaleur1, maditionnesslabelvaleur2 As String
            ' Reads ImageType from section "Image1", because Str(1) yields " 1" and Trim drops the
            ' leading space. "T" is passed as the default.
            Get_Private_Profile_String("Image" & Trim(Str(menu.ascenseur.Value)), "ImageType", "T", maditionnesslabelvaleur1, cheminfichier & "\" & "RVConfigurator.ini")
            maditionnesslabelvaleur2 = Mid(maditionnesslabelvaleur1, 1, 1) & "-" & Str(Len(maditionnesslabelvaleur1))
            If Trim(maditionnesslabelvaleur1) = "B" Then
                menu.chemindossier.Text = cheminfichier
                menu.CheckBox1.Checked = 0
                ' For example, with folder D:\Cfg and type B, the pair is 1.bmp and 1+.bmp if
                ' D:\Cfg\1.bmp exists. Otherwise both names become 0.bmp.
                If File.Exists(cheminfichier & "\" & CStr(menu.ascenseur.Value) & ".bmp") Then
                    fichier = cheminfichier & "\" & CStr(menu.ascenseur.Value) & ".bmp"
                    fichier1 = cheminfichier & "\" & CStr(menu.ascenseur.Value) & "+.bmp"
                Else
                    fichier = cheminfichier & "\0.bmp"
                    fichier1 = cheminfichier & "\0.bmp"
                End If
            Else
                menu.chemindossier.Text = cheminfichier
                menu.CheckBox1.Checked = 1
                ' Any type other than B, including the default T, uses Texte1.bmp and Texte1+.bmp
                ' without checking that they exist. The check at the display step covers that
                ' case.
                fichier = cheminfichier & "\" & "Texte" & CStr(menu.ascenseur.Value) & ".bmp"
                fichier1 = cheminfichier & "\" & "Texte" & CStr(menu.ascenseur.Value) & "+.bmp"
            End If
        End If
        ' This is the fallback image, used when either chosen file is missing.
        cheminfichiergeneral = Label.Text & "\0.bmp"
        ' The three values go to the Font section of the same ini that the load handler reads
        ' from, so the next load shows them.
        Put_Private_Profile_String("Font", "police", ComboBox1.Text, Label.Text & "\RVConfigurator.ini")
        Put_Private_Profile_String("Font", "taillenormale", taillenormale.Text, Label.Text & "\RVConfigurator.ini")
        Put_Private_Profile_String("Font", "taille2tiers", taille2tiers.Text, Label.Text & "\RVConfigurator.ini")

        ' The form is hidden rather than closed.
        Me.Visible = False
        menu.Visible = True

        menu.Etage.Text = "Image 01"
        menu.chemindossier.Text = Label.Text
        menu.ascensdown.Enabled = True
        menu.ascensup.Enabled = True
        menu.ascenseur.Enabled = True
        menu.editbuton.Enabled = True
        menu.downloadbuton.Enabled = True
        menu.downloadbutontot.Enabled = True
        menu.uploadbuton.Enabled = True
        menu.uploadbutontot.Enabled = True
        menu.importimage.Enabled = True
        menu.settingsbuton.Enabled = True
        menu.policebutton.Enabled = True
        menu.newmenu.Enabled = True
        menu.MenuItem3.Enabled = True
        menu.MenuItem4.Enabled = True
        menu.MenuItem7.Enabled = True
        menu.MenuItem9.Enabled = True
        menu.MenuItem2.Enabled = True
        menu.MenuItem14.Enabled = True
        menu.MenuItem10.Enabled = True
        menu.MenuItem5.Enabled = True
        menu.MenuItem11.Enabled = True
        ' Both files must exist. The "+" variant goes to ImagePrincipale and the plain one to
        ' PictureBox1. Image.FromFile throws if the fallback 0.bmp is also absent.
        If File.Exists(fichier) AndAlso File.Exists(fichier1) Then
            menu.ImagePrincipale.Image = Nothing
            menu.PictureBox1.Image = Nothing
            menu.ImagePrincipale.Image = Image.FromFile(fichier1)
            menu.PictureBox1.Image = Image.FromFile(fichier)
            Attente(600)
        Else
            menu.ImagePrincipale.Image = Nothing
            menu.PictureBox1.Image = Nothing
            menu.ImagePrincipale.Image = Image.FromFile(cheminfichiergeneral)
            menu.PictureBox1.Image = Image.FromFile(cheminfichiergeneral)
            Attente(600)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the OK handler but writes no font settings. It also enables tablebutton, which the
    ''' OK handler does not touch.
    ''' </summary>
    Private Sub annulbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles annulbutton.Click
        Dim cheminfichier, fichier, cheminfichiergeneral, fichier1 As String
        Dim menu As New Menu_General
        menu.ascenseur.Value = 1

        cheminfichier = Label.Text
        If cheminfichier <> "C:\Program Files\MELBENOR\RVConfigurator\" Then
            Dim maditionnesslabelvaleur1, maditionnesslabelvaleur2 As String
            Get_Private_Profile_String("Image" & Trim(Str(menu.ascenseur.Value)), "ImageType", "T", maditionnesslabelvaleur1, cheminfichier & "\" & "RVConfigurator.ini")
            maditionnesslabelvaleur2 = Mid(maditionnesslabelvaleur1, 1, 1) & "-" & Str(Len(maditionnesslabelvaleur1))
            If Trim(maditionnesslabelvaleur1) = "B" Then
                menu.chemindossier.Text = cheminfichier
                menu.CheckBox1.Checked = 0
                If File.Exists(cheminfichier & "\" & CStr(menu.ascenseur.Value) & ".bmp") Then
                    fichier = cheminfichier & "\" & CStr(menu.ascenseur.Value) & ".bmp"
                    fichier1 = cheminfichier & "\" & CStr(menu.ascenseur.Value) & "+.bmp"
                Else
                    fichier = cheminfichier & "\0.bmp"
                    fichier1 = cheminfichier & "\0.bmp"
                End If
            Else
                menu.chemindossier.Text = cheminfichier
                menu.CheckBox1.Checked = 1
                fichier = cheminfichier & "\" & "Texte" & CStr(menu.ascenseur.Value) & ".bmp"
                fichier1 = cheminfichier & "\" & "Texte" & CStr(menu.ascenseur.Value) & "+.bmp"
            End If
        End If

        cheminfichiergeneral = Label.Text & "\0.bmp"

        Me.Visible = False
        menu.Visible = True

        menu.Etage.Text = "Image 01"
        menu.chemindossier.Text = Label.Text
        menu.ascensdown.Enabled = True
        menu.ascensup.Enabled = True
        menu.ascenseur.Enabled = True
        menu.editbuton.Enabled = True
        menu.downloadbuton.Enabled = True
        menu.downloadbutontot.Enabled = True
        menu.uploadbuton.Enabled = True
        menu.uploadbutontot.Enabled = True
        menu.importimage.Enabled = True
        menu.settingsbuton.Enabled = True
        menu.policebutton.Enabled = True
        menu.tablebutton.Enabled = True
        menu.newmenu.Enabled = True
        menu.MenuItem3.Enabled = True
        menu.MenuItem4.Enabled = True
        menu.MenuItem7.Enabled = True
        menu.MenuItem9.Enabled = True
        menu.MenuItem2.Enabled = True
        menu.MenuItem14.Enabled = True
        menu.MenuItem10.Enabled = True
        menu.MenuItem5.Enabled = True
        menu.MenuItem11.Enabled = True
        If File.Exists(fichier) AndAlso File.Exists(fichier1) Then
            menu.ImagePrincipale.Image = Nothing
            menu.PictureBox1.Image = Nothing
            menu.ImagePrincipale.Image = Image.FromFile(fichier1)
            menu.PictureBox1.Image = Image.FromFile(fichier)
            Attente(600)
        Else
            menu.ImagePrincipale.Image = Nothing
            menu.PictureBox1.Image = Nothing
            menu.ImagePrincipale.Image = Image.FromFile(cheminfichiergeneral)
            menu.PictureBox1.Image = Image.FromFile(cheminfichiergeneral)
            Attente(600)
        End If
    End Sub

    Private Sub Policeform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oFont As FontFamily
        Dim oFontList As New ArrayList


        For Each oFont In FontFamily.Families
            oFontList.Add(oFont.Name)
        Next
        ' The list is bound before the saved name is read, so setting the text afterwards can
        ' match an entry in the bound list.
        ComboBox1.DataSource = oFontList
        ' If the ini lacks a key, the defaults are font CERVFONT, normal size 131 and two-thirds
        ' size 99. The fourth argument is the control that receives the value.
        Get_Private_Profile_String("Font", "police", "CERVFONT", ComboBox1.Text, Label.Text & "\" & "RVConfigurator.ini")
        Get_Private_Profile_String("Font", "taillenormale", "131", taillenormale.Text, Label.Text & "\" & "RVConfigurator.ini")
        Get_Private_Profile_String("Font", "taille2tiers", "99", taille2tiers.Text, Label.Text & "\" & "RVConfigurator.ini")

    End Sub


End Class
