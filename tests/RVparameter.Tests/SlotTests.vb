Imports System.IO

Public Class SlotTests

    <Fact>
    Sub BrowsingShowsEachSlotByItsType()
        RunUi(Sub()
                  File.Delete(Local(Essai & "\3.bmp"))
                  Dim fenetre = OpenEssai()
                  fenetre.ascensup.PerformClick()
                  Assert.Equal("Image 02", fenetre.Etage.Text)
                  Assert.Equal(384, fenetre.ImagePrincipale.Image.Width)
                  ' Slot 3 has no picture of its own: 0.bmp stands in.
                  fenetre.ascensup.PerformClick()
                  Assert.Equal(128, fenetre.ImagePrincipale.Image.Width)
                  ' Slot 21 is a text slot.
                  fenetre.ascenseur.Value = 22
                  fenetre.ascensdown.PerformClick()
                  Assert.Equal("Image 21", fenetre.Etage.Text)
                  Assert.True(fenetre.CheckBox1.Checked)
                  Assert.Equal(384, fenetre.Textebox1.Image.Width)
                  ' Below slot 1 there is nothing.
                  fenetre.ascenseur.Value = 1
                  fenetre.ascensdown.PerformClick()
                  Assert.Equal({"Vous n'irez pas plus bas"}, Messages)
                  Assert.Equal(1, fenetre.ascenseur.Value)
              End Sub)
    End Sub

    <Fact>
    Sub SavingADrawnSlotCapturesItAndShrinksIt()
        RunUi(Sub()
                  File.Delete(Local(Essai & "\2.bmp"))
                  File.Delete(Local(Essai & "\2+.bmp"))
                  Using etroite As New Bitmap(96, 64)
                      etroite.Save(Local(Essai & "\1.bmp"))
                  End Using
                  Dim fenetre = OpenEssai()
                  fenetre.editbuton.PerformClick()
                  For Each etape In {1, 2}
                      fenetre.editsave.Enabled = True
                      fenetre.Refresh()
                      Application.DoEvents()
                      Using crayon = fenetre.ImagePrincipale.CreateGraphics()
                          crayon.FillRectangle(Brushes.Black, 0, 0, 192, 192)
                      End Using
                      Application.DoEvents()
                      fenetre.editsave.PerformClick()
                      Using grande As New Bitmap(Local(Essai & "\" & etape & "+.bmp"))
                          Assert.Equal(New Size(384, 192), grande.Size)
                          Assert.Equal(Color.Black.ToArgb(), grande.GetPixel(100, 100).ToArgb())
                          Assert.Equal(Color.White.ToArgb(), grande.GetPixel(300, 100).ToArgb())
                      End Using
                      fenetre.ascensup.PerformClick()
                  Next
                  ' Slot 1 was rewritten at the width it had; slot 2 had no picture and gets 128.
                  Assert.Equal(New Size(96, 64), Taille(Essai & "\1.bmp"))
                  Assert.Equal(New Size(128, 64), Taille(Essai & "\2.bmp"))
                  Assert.False(File.Exists(Local(Essai & "\temp1.bmp")))
              End Sub)
    End Sub

    <Fact>
    Sub TextSlotIsMarkedAndRenderedWithTheFontSettings()
        RunUi(Sub()
                  Dim fenetre = OpenEssai()
                  fenetre.CheckBox1.Checked = True
                  Assert.Equal("T", Ini(Essai, "Image1", "ImageType"))
                  fenetre.editbuton.PerformClick()
                  fenetre.envoitext.PerformClick()
                  Assert.Equal({"Veuillez saisir du Texte SVP"}, Messages)
                  fenetre.Texte.Text = "12"
                  fenetre.envoitext.PerformClick()
                  Assert.Equal("12 ", fenetre.Textebox1.Text)
                  Assert.Equal(120.0F, fenetre.Textebox1.Font.Size)
                  ' Saved at the shipped normal size, the text is in the picture.
                  fenetre.Refresh()
                  Application.DoEvents()
                  fenetre.editsave.PerformClick()
                  Using grande As New Bitmap(Local(Essai & "\Texte1+.bmp"))
                      Assert.Contains(Enumerable.Range(0, grande.Width * grande.Height), Function(i) grande.GetPixel(i Mod grande.Width, i \ grande.Width).ToArgb() = Color.Black.ToArgb())
                  End Using
                  fenetre.image2tierscheck.Checked = True
                  fenetre.envoitext.PerformClick()
                  Assert.Equal(99.0F, fenetre.Textebox1.Font.Size)
                  fenetre.CheckBox1.Checked = False
                  Assert.Equal("B", Ini(Essai, "Image1", "ImageType"))
              End Sub)
    End Sub

    <Fact>
    Sub SwappingAPictureSlotWithATextSlotSwapsFilesAndTypes()
        RunUi(Sub()
                  Using etroite As New Bitmap(96, 64)
                      etroite.Save(Local(Essai & "\1.bmp"))
                  End Using
                  Dim fenetre = OpenEssai()
                  fenetre.echange.PerformClick()
                  ' The same slot as source and target is refused.
                  fenetre.avecimage.PerformClick()
                  Assert.Equal({"Veuillez SVP sélectionner une image différente de celle source"}, Messages)
                  fenetre.echange.PerformClick()
                  fenetre.ascenseur.Value = 20
                  fenetre.ascensup.PerformClick()
                  fenetre.avecimage.PerformClick()
                  Assert.Equal(New Size(96, 64), Taille(Essai & "\21.bmp"))
                  Assert.True(File.Exists(Local(Essai & "\Texte1+.bmp")))
                  Assert.Equal("B", Ini(Essai, "Image21", "ImageType"))
                  Assert.Equal("T", Ini(Essai, "Image1", "ImageType"))
                  Assert.Empty(Directory.GetFiles(Local(Essai), "tmp*"))
              End Sub)
    End Sub

    <Fact>
    Sub ImportingAPictureResizesItIntoTheSlot()
        RunUi(Sub()
                  Using photo As New Bitmap(200, 100)
                      Graphics.FromImage(photo).Clear(Color.Black)
                      photo.Save(Local("C:\photo.bmp"))
                  End Using
                  Dim fenetre = OpenEssai()
                  fenetre.importimage.PerformClick()
                  Dim import = Shown(Of replacefile)()
                  ' A file that is not there is refused.
                  import.ComboBox1.Text = "C:\absente.bmp"
                  import.remplacerfichier.PerformClick()
                  Assert.Equal({"Pas d'image à importer"}, Messages)
                  import.ComboBox1.SelectedItem = import.ComboBox1.Items.Cast(Of String).Single(Function(f) f.EndsWith("photo.bmp"))
                  import.remplacerfichier.PerformClick()
                  Assert.Equal("Fichier Image Remplacé", Messages.Last())
                  Using grande As New Bitmap(Local(Essai & "\1+.bmp"))
                      Assert.Equal(New Size(384, 192), grande.Size)
                      Assert.Equal(Color.Black.ToArgb(), grande.GetPixel(200, 100).ToArgb())
                  End Using
                  Assert.Equal(New Size(128, 64), Taille(Essai & "\1.bmp"))
              End Sub)
    End Sub

End Class
