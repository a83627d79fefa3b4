Imports System.IO

Public Class ConfigurationTests

    <Fact>
    Sub OpeningAConfigurationFillsTheMainWindow()
        RunUi(Sub()
                  File.WriteAllText(Local(Essai & "\RVConfigurator.ini"), File.ReadAllText(Local(Essai & "\RVConfigurator.ini")).Replace("port=COM1", "port=COM3"))
                  Dim choix As New configuration
                  choix.Show()
                  Dim essaiListe = choix.config.Items.Cast(Of String).Single(Function(d) d.EndsWith("essai"))
                  choix.config.Text = essaiListe
                  choix.OKbuton.PerformClick()

                  Dim fenetre = Shown(Of Menu_General)()
                  Assert.Equal(essaiListe, fenetre.chemindossier.Text)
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

End Class
