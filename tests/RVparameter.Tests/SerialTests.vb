Imports System.Drawing.Imaging
Imports System.IO

''' <summary>
''' The program's serial jobs, run from its own windows against the stand-in display over a pty pair.
''' </summary>
Public Class SerialTests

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

    ''' <summary>Answers the next InputBox with the text given, as the user types it and clicks OK.</summary>
    Private Shared Sub Repondre(ByVal texte As String)
        Dim minuteur As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
        AddHandler minuteur.Tick, Sub()
                                      For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If f.GetType() Is GetType(Form) AndAlso f.Visible Then
                                              f.Controls.OfType(Of TextBox).Single().Text = texte
                                              f.Controls.OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
                                              minuteur.Dispose()
                                          End If
                                      Next
                                  End Sub
    End Sub

    ''' <summary>Slots and the pictures put in them (slot 21 is a text slot, Texte21.bmp).</summary>
    Private Shared Function Remplir() As Dictionary(Of Integer, Bitmap)
        Dim images As New Dictionary(Of Integer, Bitmap) From {{1, Motif(7)}, {2, Motif(11)}, {21, Motif(13)}, {22, Motif(17)}}
        For Each slot In images
            slot.Value.Save(Local(Essai & If(slot.Key = 21, "\Texte21.bmp", "\" & slot.Key & ".bmp")), ImageFormat.Bmp)
        Next
        Return images
    End Function

    ''' <summary>Checks that a configuration folder holds the pictures given, slot by slot.</summary>
    Private Shared Sub MemesSlots(ByVal images As Dictionary(Of Integer, Bitmap), ByVal dossier As String)
        For Each slot In images
            Using lue As New Bitmap(Local(dossier & "\" & slot.Key & ".bmp"))
                For x As Integer = 0 To 127
                    For y As Integer = 0 To 63
                        Assert.Equal(slot.Value.GetPixel(x, y).ToArgb(), lue.GetPixel(x, y).ToArgb())
                    Next
                Next
            End Using
        Next
    End Sub

    <Fact>
    Sub ASlotSentAndReadBackShowsTheSamePicture()
        RunUi(Sub()
                  Using ligne As New LigneSerie
                      Dim image As Bitmap = Motif(7)
                      image.Save(Local(Essai & "\1.bmp"), ImageFormat.Bmp)
                      Dim fenetre As Menu_General = OpenEssai()

                      fenetre.downloadbuton.PerformClick()
                      Assert.Equal(9, ligne.Lignes().Where(Function(l) l.StartsWith("trame__01w")).Count())
                      fenetre.ImagePrincipale.Image = Nothing
                      fenetre.uploadbuton.PerformClick()

                      MemeImage(image, fenetre.ImagePrincipale.Image)
                      Assert.Equal({"Previsualisation sur l'Afficheur", "Traitement terminé", "Traitement terminé"}, Messages)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Sub SlotsSentAllAndReadAllIntoANewFolderComeBackTheSame()
        RunUi(Sub()
                  Using ligne As New LigneSerie
                      Dim images = Remplir()
                      Dim fenetre As Menu_General = OpenEssai()

                      fenetre.downloadbutontot.PerformClick()
                      Assert.Equal(Enumerable.Range(1, 22).Select(Function(k) $"trame__{k:00}w80"), ligne.Lignes().Where(Function(l) l Like "trame__##w80 *").Select(Function(l) l.Substring(0, 12)))
                      Repondre("copie")
                      fenetre.uploadbutontot.PerformClick()

                      MemesSlots(images, Racine & "copie")
                      Assert.Equal({"Traitement terminé", "Veuillez patienter pendant la création du dossier SVP", "Dossier de configuration créé", "Traitement terminé"}, Messages)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Sub ABandPackedIntoItsTableFileGivesTwoHexDigitsForEachColumn()
        RunUi(Sub()
                  Dim image As New Bitmap(128, 64)
                  Using g As Graphics = Graphics.FromImage(image)
                      g.Clear(Color.White)
                  End Using
                  image.SetPixel(1, 19, Color.Black)

                  Menu_General.TestColor3(image, 16, 23)

                  Assert.Equal("0008" & New String("0"c, 252), File.ReadAllLines(Local(Racine & "tableau3.bin")).Single())
              End Sub)
    End Sub

    <Fact>
    Sub ASlotSentAndReadBackFromTheMenuShowsTheSamePicture()
        RunUi(Sub()
                  Using ligne As New LigneSerie
                      Dim image As Bitmap = Motif(11)
                      image.Save(Local(Essai & "\1.bmp"), ImageFormat.Bmp)
                      Dim fenetre As Menu_General = OpenEssai()

                      fenetre.MenuItem10.PerformClick()
                      fenetre.ImagePrincipale.Image = Nothing
                      fenetre.MenuItem5.PerformClick()

                      MemeImage(image, fenetre.ImagePrincipale.Image)
                      Assert.Equal({"Previsualisation sur l'Afficheur", "Traitement terminé", "Traitement terminé"}, Messages)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Sub SlotsSentAllFromTheMenuAndReadAllIntoAnExistingFolderComeBackTheSame()
        RunUi(Sub()
                  ' On COM2: the replacing form reads through a main window of its own.
                  Put_Private_Profile_String("communication", "port", "COM2", Essai & "\RVConfigurator.ini")
                  Using ligne As New LigneSerie(com:=2)
                      Dim images = Remplir()
                      Directory.CreateDirectory(Local(Racine & "ancienne"))
                      File.Copy(Local(Essai & "\0.bmp"), Local(Racine & "ancienne\0.bmp"))
                      Dim fenetre As Menu_General = OpenEssai()

                      fenetre.MenuItem4.PerformClick()
                      Repondre("ancienne")
                      fenetre.uploadbutontot.PerformClick()
                      Dim remplacer = Shown(Of remplacerrepertoire2)()
                      remplacer.OkButton.PerformClick()

                      ' This form puts New's slot 1 back in the folder after the read; the other slots are the display's.
                      images.Remove(1)
                      MemesSlots(images, Racine & "ancienne")
                      Assert.Equal(Racine & "ancienne", Shown(Of Menu_General)().chemindossier.Text)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Sub SettingsReachTheDisplayAsTheDigitsBuiltFromTheForm()
        RunUi(Sub()
                  Using ligne As New LigneSerie
                      OpenEssai().MenuItem11.PerformClick()
                      Dim reglages = Shown(Of paramètres)()
                      reglages.Com2.Checked = True
                      reglages.OKCOM.PerformClick()
                      Assert.Equal("COM2", Ini(Essai, "communication", "port"))
                      Assert.Empty(ligne.Lignes().Skip(1))

                      reglages.Com1.Checked = True
                      reglages.contraste.Text = "30"
                      reglages.backlight.Text = "7"
                      reglages.checkreverse.Checked = True
                      reglages.tempoenc.Text = "12"
                      reglages.tempoalt.Text = "5"
                      reglages.tempopass.Text = "25"
                      reglages.tempoaffpass.Text = "10"
                      reglages.tempovitdef.Text = "5"
                      reglages.OKPORT.PerformClick()

                      ' The options are as the shipped file fills them.
                      Assert.Equal({"connect", "control00w00 030007001012005025010005" & String.Concat(Enumerable.Repeat("000", 12))}, ligne.Lignes().Skip(1))
                      Assert.Equal({"Paramètres enregistrés dans l'afficheur LCD"}, Messages)
                      Assert.False(reglages.Visible)
                  End Using
              End Sub)
    End Sub

    Private Const Timeout As String = "problème de timeout : vérifiez que l'afficheur LCD est bien branché"
    Private Const PortIndisponible As String = "Veuillez vérifier que le port sélectionné est disponible"

    <Fact>
    Sub SendingASlotToALineWithNoDisplayTimesOut()
        RunUi(Sub()
                  Using ligne As New LigneSerie(avecAfficheur:=False)
                      Dim fenetre As Menu_General = OpenEssai()
                      fenetre.downloadbuton.PerformClick()
                      Assert.Equal({Timeout, "Traitement terminé"}, Messages)
                      Assert.False(fenetre.MSComm1.PortOpen)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Sub ReadingAllFromALineWithNoDisplayTimesOutAndStillMakesTheFolder()
        RunUi(Sub()
                  Using ligne As New LigneSerie(avecAfficheur:=False)
                      Dim fenetre As Menu_General = OpenEssai()
                      Repondre("copie")
                      fenetre.uploadbutontot.PerformClick()
                      Assert.Equal({"Veuillez patienter pendant la création du dossier SVP", Timeout, "Dossier de configuration créé", "Traitement terminé"}, Messages)
                      Assert.True(File.Exists(Local(Racine & "copie\RVConfigurator.ini")))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Sub ReadingAllFromADisplayThatAnswersConnectWronglyStopsWithTheCommunicationMessage()
        RunUi(Sub()
                  Using ligne As New LigneSerie(avecAfficheur:=False)
                      ligne.RepondreToujours("erreur")
                      Dim fenetre As Menu_General = OpenEssai()
                      Repondre("copie")
                      fenetre.uploadbutontot.PerformClick()
                      Assert.Equal({"Veuillez patienter pendant la création du dossier SVP", "problème de communication", "Dossier de configuration créé", "Traitement terminé"}, Messages)
                      Assert.False(fenetre.MSComm1.PortOpen)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Sub SerialJobsOnAPortThatCannotOpenShowThePortMessage()
        RunUi(Sub()
                  Environment.SetEnvironmentVariable("RV_COM1", Path.Combine(Path.GetTempPath(), "rv-no-such-port"))
                  Dim fenetre As Menu_General = OpenEssai()
                  fenetre.uploadbuton.PerformClick()
                  Assert.Equal({PortIndisponible, "Traitement terminé"}, Messages)
                  Messages.Clear()
                  fenetre.downloadbutontot.PerformClick()
                  Assert.Equal({PortIndisponible, "Traitement terminé"}, Messages.Distinct())

                  fenetre.MenuItem11.PerformClick()
                  Dim reglages = Shown(Of paramètres)()
                  Messages.Clear()
                  ' An emptied box is sent as its minimum, and the reverse box is stored as its code.
                  reglages.contraste.Text = ""
                  reglages.OKPORT.PerformClick()
                  Assert.Equal({"Veuillez corriger le contraste SVP (24-48, en attendant la Valeur Minimale est envoyée", PortIndisponible}, Messages)
                  Assert.Equal("000", Ini(Essai, "communication", "reverse"))
                  Assert.True(reglages.Visible)
                  Environment.SetEnvironmentVariable("RV_COM1", Nothing)
              End Sub)
    End Sub

End Class
