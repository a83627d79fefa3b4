Imports System.IO

Public Class ConfigurationTests

    <Fact>
    Sub OpeningAConfigurationFillsTheMainWindow()
        RunUi(Sub()
                  File.WriteAllText(Local(Essai & "\RVConfigurator.ini"), File.ReadAllText(Local(Essai & "\RVConfigurator.ini")).Replace("port=COM1", "port=COM3"))
                  Dim fenetre = OpenEssai()
                  Assert.EndsWith("essai", fenetre.chemindossier.Text)
                  Assert.Equal("COM3", fenetre.port.Text)
                  Assert.Equal(384, fenetre.ImagePrincipale.Image.Width)
                  Assert.Equal(128, fenetre.PictureBox1.Image.Width)
                  Assert.True(fenetre.ascensup.Enabled AndAlso fenetre.importimage.Enabled)
                  Assert.Empty(Messages)

                  ' No configuration picked: the main window asks for one.
                  Dim vide As New configuration
                  vide.Show()
                  vide.OKbuton.PerformClick()
                  Assert.Equal("Veuillez choisir une config SVP", Shown(Of Menu_General)().Etage.Text)
                  Assert.Single(Messages)
              End Sub)
    End Sub

    <Fact>
    Sub NewConfigurationIsCopiedFromNewAndAnExistingNameIsReplaced()
        RunUi(Sub()
                  Dim dialogue As New nouvconf
                  dialogue.Show()
                  dialogue.nomconfig.Text = "neuve"
                  dialogue.Button1.PerformClick()
                  Assert.Equal({"Dossier de configuration créé"}, Messages)
                  Assert.Equal(46, Directory.GetFiles(Local(Racine & "neuve")).Length)
                  Assert.Equal("B", Ini(Racine & "neuve", "Image22", "ImageType"))

                  ' A name already taken goes through replacedirectory, which copies New again.
                  File.Delete(Local(Essai & "\5+.bmp"))
                  Dim encore As New nouvconf
                  encore.Show()
                  encore.nomconfig.Text = "essai"
                  encore.Button1.PerformClick()
                  Dim remplacer = Shown(Of replacedirectory)()
                  Assert.Equal("essai", remplacer.nomconfig.Text)
                  remplacer.Button1.PerformClick()
                  Assert.True(File.Exists(Local(Essai & "\5+.bmp")))
                  Assert.Equal(3, Messages.Count)
              End Sub)
    End Sub

    <Fact>
    Sub FontIsWrittenByOkAndNotByAnnuler()
        RunUi(Sub()
                  Dim fenetre = OpenEssai()
                  fenetre.editbuton.PerformClick()
                  fenetre.policebutton.PerformClick()
                  Dim police = Shown(Of Policeform)()
                  Assert.Equal("120", police.taillenormale.Text)
                  police.taillenormale.Text = "110"
                  police.taille2tiers.Text = "80"
                  police.Okbutton.PerformClick()
                  Assert.Equal("110", Ini(Essai, "Font", "taillenormale"))
                  Assert.Equal("80", Ini(Essai, "Font", "taille2tiers"))

                  Dim suivante = Shown(Of Menu_General)()
                  suivante.editbuton.PerformClick()
                  suivante.policebutton.PerformClick()
                  Dim annule = Shown(Of Policeform)()
                  Assert.Equal("110", annule.taillenormale.Text)
                  annule.taillenormale.Text = "60"
                  annule.annulbutton.PerformClick()
                  Assert.Equal("110", Ini(Essai, "Font", "taillenormale"))
                  Assert.EndsWith("essai", Shown(Of Menu_General)().chemindossier.Text)
              End Sub)
    End Sub

    <Fact>
    Sub LibraryListsTheFirstSlotAndCancelReturnsToTheMainWindow()
        RunUi(Sub()
                  Dim fenetre = OpenEssai()
                  ' The designer hides the library button: the test shows it to click it.
                  fenetre.Bibliothèque.Visible = True
                  fenetre.Bibliothèque.PerformClick()
                  Dim bibli = Shown(Of Bibliotheque)()
                  Assert.Equal("1", bibli.ListView1.Items.Cast(Of ListViewItem).Single().Text)
                  Assert.Equal(1, bibli.ImageList1.Images.Count)
                  ' Slot 1 has no text picture: the main window comes back on 0.bmp.
                  bibli.Cancel.PerformClick()
                  Dim retour = Shown(Of Menu_General)()
                  Assert.EndsWith("essai", retour.chemindossier.Text)
                  Assert.Equal(128, retour.ImagePrincipale.Image.Width)
              End Sub)
    End Sub

End Class
