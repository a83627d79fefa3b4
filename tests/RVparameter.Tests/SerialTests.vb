Imports System.Drawing.Imaging
Imports System.IO

''' <summary>
''' The program's serial jobs, run from its own windows against the stand-in display over a pty pair.
''' </summary>
Public Class SerialTests

    ''' <summary>Opens the configuration "essai" from the configuration form, as the user does.</summary>
    Private Shared Function Ouvrir() As Menu_General
        Dim choix As New configuration
        choix.Show()
        choix.config.Text = choix.config.Items.Cast(Of String).Single(Function(d) d.EndsWith("essai"))
        choix.OKbuton.PerformClick()
        Return Shown(Of Menu_General)()
    End Function

    ''' <summary>A 128 x 64 picture whose black pixels fall in every band, column and bit.</summary>
    Private Shared Function Motif(ByVal graine As Integer) As Bitmap
        Dim b As New Bitmap(128, 64)
        For x As Integer = 0 To 127
            For y As Integer = 0 To 63
                b.SetPixel(x, y, If((x * graine + y * 3) Mod 5 = 0 OrElse y = x \ 2, Color.Black, Color.White))
            Next
        Next
        Return b
    End Function

    ''' <summary>Checks that a picture shown three times enlarged is the 128 x 64 picture given.</summary>
    Private Shared Sub MemeImage(ByVal attendue As Bitmap, ByVal montree As Image)
        Dim agrandie As New Bitmap(montree)
        For x As Integer = 0 To 127
            For y As Integer = 0 To 63
                Assert.Equal(attendue.GetPixel(x, y).ToArgb(), agrandie.GetPixel(3 * x + 1, 3 * y + 1).ToArgb())
            Next
        Next
    End Sub

    <Fact>
    Sub ASlotSentAndReadBackShowsTheSamePicture()
        RunUi(Sub()
                  Using ligne As New LigneSerie
                      Dim image As Bitmap = Motif(7)
                      image.Save(Local(Essai & "\1.bmp"), ImageFormat.Bmp)
                      Dim fenetre As Menu_General = Ouvrir()

                      fenetre.downloadbuton.PerformClick()
                      Assert.Equal(9, ligne.Lignes().Where(Function(l) l.StartsWith("trame__01w")).Count())
                      fenetre.ImagePrincipale.Image = Nothing
                      fenetre.uploadbuton.PerformClick()

                      MemeImage(image, fenetre.ImagePrincipale.Image)
                      Assert.Equal({"Previsualisation sur l'Afficheur", "Traitement terminé", "Traitement terminé"}, Messages)
                  End Using
              End Sub)
    End Sub

End Class
