' A form that lets the user browse for a bitmap through ComboBox1 and then either writes two
' resized copies of it into the configuration folder held in nomconfig, or leaves the files alone.
' In both cases it opens a fresh Menu_General window with its controls enabled. The Load, racine
' and SelectedIndexChanged handlers fill ComboBox1 with the same rule: names ending in ".bmp" are
' listed as they are, and names with no extension get a trailing backslash so they can be opened
' as folders. When the folder differs from the install root, both click handlers read the
' ImageType key from the folder's RVConfigurator.ini. It decides between numbered bitmaps and
' "Texte" bitmaps.
Partial Public Class replacefile

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur de formulaires Windows.
        InitializeComponent()

        'Ajoutez tout code d'initialisation après l'appel InitializeComponent

    End Sub

    ''' <summary>
    ''' Replaces the images for the entry in asc. It saves a 384x192 copy as asc+"+.bmp" and a
    ''' 128x64 copy as asc+".bmp", then opens the menu on the folder.
    ''' </summary>
    Private Sub remplacerfichier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remplacerfichier.Click

        Dim SelectionFichier As New OpenFileDialog
        Dim Menu_General As New Menu_General
        Dim chemindefault As String = Menu_General.chemindossier.Text
        Dim racinefichier As String = "C:\Program Files\MELBENOR\RVConfigurator\"
        Dim nouveaurep As String = "C:\Program Files\MELBENOR\RVConfigurator\New\"
        Dim chemin, dir, config As String

        ' An empty entry stops here. A non-empty one is checked further down with File.Exists.
        If Me.ComboBox1.Text <> "" Then
            chemin = (Me.ComboBox1.Text)
        Else
            MsgBox("Veuillez saisir un chemin valide SVP")
            Exit Sub
        End If

        dir = chemin
        config = nomconfig.Text
        ' For asc "3", the small copy is written as nomconfig\3.bmp and the large one as
        ' nomconfig\3+.bmp.
        Dim fichierorigine As String = nomconfig.Text + "\" + asc.Text + ".bmp"
        Dim fichierdest As String = nomconfig.Text + "\" + asc.Text + "+.bmp"
        Dim dimension As System.Drawing.Size

        ' File.Exists is false for folders, so a picked directory entry (ending in a backslash)
        ' falls through to the "no image" message.
        If IO.File.Exists(dir) = True Then


            ' Image.FromFile keeps its file locked while the image is alive. The displayed image
            ' is dropped and collected before Kill deletes the file it may come from.
            Menu_General.ImagePrincipale.Image = Nothing
            GC.Collect()
            If IO.File.Exists(fichierdest) = True Then
                RVProc.Attente(600)
                Kill(fichierdest)
            End If
            RVProc.Attente(100)
            dimension.Height = 192
            dimension.Width = 384
            ' The Using block disposes the loaded source, so the chosen file is released. Only the
            ' image returned by RedimImage is kept, and it is what Save writes.
            Using source As Image = Bitmap.FromFile(dir)
                Menu_General.ImagePrincipale.Image = Menu_General.RedimImage(source, dimension)
            End Using
            Menu_General.ImagePrincipale.Image.Save(fichierdest)
            GC.Collect()
            RVProc.Attente(100)
            Menu_General.PictureBox1.Image = Nothing
            GC.Collect()

            If IO.File.Exists(fichierorigine) = True Then

                RVProc.Attente(600)
                Kill(fichierorigine)

            End If
            RVProc.Attente(100)
            ' The small copy has the same 2:1 ratio as the large one at a third of its size, so
            ' the source is read a second time for it.
            dimension.Height = 64
            dimension.Width = 128
            Using source As Image = Bitmap.FromFile(dir)
                Menu_General.PictureBox1.Image = Menu_General.RedimImage(source, dimension)
            End Using
            Menu_General.PictureBox1.Image.Save(fichierorigine)
            GC.Collect()

            ' This new instance is the window actually shown. The Menu_General created at the
            ' start only supplied chemindossier and the resizing, and is never made visible.
            Dim img As New Menu_General

            Dim imagedefault As String = nomconfig.Text + "\0.bmp"

            img.ascensdown.Enabled = True
            img.ascensup.Enabled = True
            img.ascenseur.Enabled = True
            img.newbuton.Enabled = True
            img.editbuton.Enabled = True
            img.downloadbuton.Enabled = True
            img.downloadbutontot.Enabled = True
            img.uploadbuton.Enabled = True
            img.uploadbutontot.Enabled = True
            img.importimage.Enabled = True
            img.settingsbuton.Enabled = True
            ' Both branches store the folder. Only the label differs.
            If IO.File.Exists(fichierorigine) = True Then
                img.chemindossier.Text = nomconfig.Text
                img.Etage.Text = "Image 01"


            Else
                img.chemindossier.Text = nomconfig.Text
            End If


            Me.Visible = False

            img.Visible = True
            img.Etage.Text = "Image 01"

            ' The install root has no RVConfigurator.ini to read, so image selection is skipped
            ' there.
            If img.chemindossier.Text <> "C:\Program Files\MELBENOR\RVConfigurator\" Then

                Dim valimage, ascextension As String
                ' With ascenseur at 1, Str gives " 1" and Trim removes the space, so the section
                ' is "Image1". A missing key yields "T".
                RVProc.Get_Private_Profile_String("Image" & Trim(Str(img.ascenseur.Value)), "ImageType", "T", valimage, img.chemindossier.Text & "\RVConfigurator.ini")
                ascextension = Mid(valimage, 1, 1) & "-" & Str(Len(valimage))

                ' "B" means numbered bitmaps and leaves CheckBox1 unchecked. Any other value,
                ' including the default "T", shows the Texte bitmaps and checks it. In every case
                ' image 1 is shown, whatever asc was.
                If Trim(valimage) = "B" Then

                    img.CheckBox1.Checked = False
                    ' If 1+.bmp is missing, 0.bmp is shown in both boxes instead.
                    If System.IO.File.Exists(nomconfig.Text + "\1+.bmp") Then

                        img.ImagePrincipale.Image = Image.FromFile(nomconfig.Text + "\1+.bmp")
                        img.PictureBox1.Image = Image.FromFile(nomconfig.Text + "\1.bmp")
                    Else

                        img.ImagePrincipale.Image = Image.FromFile(nomconfig.Text + "\0.bmp")
                        img.PictureBox1.Image = Image.FromFile(nomconfig.Text + "\0.bmp")
                    End If
                Else

                    img.CheckBox1.Checked = True
                    img.ImagePrincipale.Image = Image.FromFile(nomconfig.Text + "\Texte1+.bmp")
                    img.PictureBox1.Image = Image.FromFile(nomconfig.Text + "\Texte1.bmp")
                End If

            End If
            img.MenuItem9.Enabled = True
            img.MenuItem10.Enabled = True
            img.MenuItem4.Enabled = True
            img.MenuItem5.Enabled = True
            img.MenuItem11.Enabled = True
            img.echange.Visible = True
            img.imageinit.Visible = True
            RVProc.Attente(600)
            MsgBox("Fichier Image Remplacé")
        Else
            ' Shown when the combo text is not an existing file.
            MsgBox("Pas d'image à importer")
        End If


    End Sub

    ''' <summary>
    ''' Leaves the files untouched and opens the menu. It picks the bitmaps from the fresh window's
    ''' ascenseur value and the ini's ImageType.
    ''' </summary>
    Private Sub nerienfaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nerienfaire.Click

        Dim img As New Menu_General
        Dim repert As String = nomconfig.Text
        Dim fichdefault, fichorigine As String

        If nomconfig.Text <> "C:\Program Files\MELBENOR\RVConfigurator\" Then

            Dim valimage As String
            Dim ascextension As String
            RVProc.Get_Private_Profile_String("Image" & Trim(Str(img.ascenseur.Value)), "ImageType", "T", valimage, nomconfig.Text & "\RVConfigurator.ini")
            ascextension = Mid(valimage, 1, 1) & "-" & Str(Len(valimage))

            If Trim(valimage) = "B" Then

                img.CheckBox1.Checked = False
                If System.IO.File.Exists(nomconfig.Text + "\1+.bmp") Then

                    ' With ascenseur at 2 this gives repert\2+.bmp and repert\2.bmp, although the
                    ' test above checks 1+.bmp.
                    fichdefault = repert & "\" & img.ascenseur.Value & "+.bmp"
                    fichorigine = repert & "\" & img.ascenseur.Value & ".bmp"
                Else

                    fichdefault = repert & "\0.bmp"
                    fichorigine = repert & "\0.bmp"

                End If
            Else
                img.CheckBox1.Checked = True
                fichdefault = repert & "\Texte" & img.ascenseur.Value & "+.bmp"
                fichorigine = repert & "\Texte" & img.ascenseur.Value & ".bmp"
            End If
        End If
        ' Fallback used for both boxes when the large file chosen above does not exist.
        Dim fichdeflt As String = repert & "\0.bmp"

        img.ascensdown.Enabled = True
        img.ascensup.Enabled = True
        img.ascenseur.Enabled = True
        img.newbuton.Enabled = True
        img.editbuton.Enabled = True
        img.downloadbuton.Enabled = True
        img.downloadbutontot.Enabled = True
        img.uploadbuton.Enabled = True
        img.uploadbutontot.Enabled = True
        img.importimage.Enabled = True
        img.settingsbuton.Enabled = True
        ' Only the large file's existence is tested. The small file is opened on the assumption
        ' that it sits beside it.
        If IO.File.Exists(fichdefault) = True Then

            img.chemindossier.Text = repert
            ' Clearing first drops the old images before new files are loaded into the boxes.
            img.ImagePrincipale.Image = Nothing
            img.PictureBox1.Image = Nothing

            img.ImagePrincipale.Image = Image.FromFile(fichdefault)
            img.PictureBox1.Image = Image.FromFile(fichorigine)

            img.etage.Text = "Image 01"
        Else

            img.chemindossier.Text = repert
            img.ImagePrincipale.Image = Nothing
            img.PictureBox1.Image = Nothing
            img.ImagePrincipale.Image = Image.FromFile(fichdeflt)
            img.PictureBox1.Image = Image.FromFile(fichdeflt)

            img.etage.Text = "Image 01"
        End If

        Me.Visible = False
        img.Visible = True

        img.Etage.Text = "Image 01"
        img.echange.Visible = True
        img.imageinit.Visible = True
        img.MenuItem9.Enabled = True
        img.MenuItem10.Enabled = True
        img.MenuItem4.Enabled = True
        img.MenuItem5.Enabled = True
        img.MenuItem11.Enabled = True


    End Sub

    ''' <summary>
    ''' Starts browsing at the root of drive C.
    ''' </summary>
    Private Sub replacefile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim directory As String = "C:\"
        Dim sousdir() As String = System.IO.Directory.GetFileSystemEntries(directory)
        Dim content As System.IO.FileInfo
        Dim extension As String
        Dim i As Integer
        Console.WriteLine(Me.Name)
        For i = 0 To sousdir.GetUpperBound(0)
            content = New System.IO.FileInfo(sousdir(i))
            extension = content.Extension.ToString
            ' The comparison is case-sensitive, so ".BMP" names are not listed. Extensionless
            ' entries are treated as folders.
            If extension = ".bmp" Then
                Me.ComboBox1.Items.Add(sousdir(i))
            ElseIf extension = "" Then
                Me.ComboBox1.Items.Add(sousdir(i) + "\")
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Picking a folder replaces the list with that folder's entries. Picking a file leaves the
    ''' text as the chosen source and keeps the list.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim chemin As String = Me.ComboBox1.Text
        Dim sousdir() As String
        If System.IO.Directory.Exists(chemin) Then
            sousdir = System.IO.Directory.GetFileSystemEntries(chemin)
            Dim buf As String = Me.ComboBox1.Text
            ' Clearing the items may reset Text, so the buffered path is written back before the
            ' entries are added.
            Me.ComboBox1.Items.Clear()
            Me.ComboBox1.Text = buf
        Else
            Me.ComboBox1.Text = chemin
            Exit Sub
        End If
        Dim content As System.IO.FileInfo
        Dim extension As String
        Dim i As Integer
        Console.WriteLine(Me.Name)
        For i = 0 To sousdir.GetUpperBound(0)
            content = New System.IO.FileInfo(sousdir(i))
            extension = content.Extension.ToString
            If extension = ".bmp" Then
                Me.ComboBox1.Items.Add(sousdir(i))
            ElseIf extension = "" Then
                Me.ComboBox1.Items.Add(sousdir(i) + "\")
            End If
        Next i
        chemin = Me.ComboBox1.Text
    End Sub

    ''' <summary>
    ''' Resets the browser to the drive root and empties the current choice.
    ''' </summary>
    Private Sub racine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles racine.Click
        Me.ComboBox1.Items.Clear()
        Me.ComboBox1.Text = ""
        Dim directory As String = "C:\"
        Dim sousdir() As String = System.IO.Directory.GetFileSystemEntries(directory)
        Dim content As System.IO.FileInfo
        Dim extension As String
        Dim i As Integer
        Console.WriteLine(Me.Name)
        For i = 0 To sousdir.GetUpperBound(0)
            content = New System.IO.FileInfo(sousdir(i))
            extension = content.Extension.ToString
            If extension = ".bmp" Then
                Me.ComboBox1.Items.Add(sousdir(i))
            ElseIf extension = "" Then
                Me.ComboBox1.Items.Add(sousdir(i) + "\")
            End If
        Next i
    End Sub
End Class
