Imports System.IO

''' <summary>
''' The main window's buttons and menu items, each clicked on the program's own window.
''' </summary>
Public Class MainWindowEventsTests

    ''' <summary>Pumps the window's messages so that what it shows is on the screen.</summary>
    Private Sub Settle()
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(30)
        Next
    End Sub

    Private Function ScreenPixel(ByVal control As Control, ByVal x As Integer, ByVal y As Integer) As Color
        Dim bmp As New Bitmap(1, 1)
        Using g = Graphics.FromImage(bmp)
            g.CopyFromScreen(control.PointToScreen(New Point(x, y)), Point.Empty, New Size(1, 1))
        End Using
        Return bmp.GetPixel(0, 0)
    End Function

    Private Sub Release(ByVal fenetre As Menu_General, ByVal x As Integer, ByVal y As Integer, ByVal captured As Boolean)
        fenetre.ImagePrincipale.Capture = captured
        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fenetre.ImagePrincipale, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
        fenetre.ImagePrincipale.Capture = False
        Settle()
    End Sub

    <Fact>
    Sub LoadReadsThePortOfTheFolderItOpensOn()
        RunUi(Sub()
                  File.WriteAllText(Local(Essai & "\RVConfigurator.ini"), File.ReadAllText(Local(Essai & "\RVConfigurator.ini")).Replace("port=COM1", "port=COM4"))
                  Dim fenetre As New Menu_General
                  fenetre.chemindossier.Text = Essai
                  fenetre.Visible = True
                  Assert.Equal("COM4", fenetre.port.Text)
                  Assert.Equal(Essai, fenetre.chemindossier.Text)

                  ' A folder without settings: the default port.
                  Dim autre As New Menu_General
                  autre.chemindossier.Text = Racine & "absent"
                  autre.port.Text = "COM3"
                  autre.Visible = True
                  Assert.Equal("COM1", autre.port.Text)
              End Sub)
    End Sub

    <Fact>
    Sub NewReleasesThePicturesAndOpensTheNewConfigurationForm()
        RunUi(Sub()
                  Dim fenetre = OpenEssai()
                  fenetre.newbuton.PerformClick()
                  Assert.NotNull(Shown(Of nouvconf)())
                  Assert.False(fenetre.Visible)
                  Assert.Null(fenetre.ImagePrincipale.Image)
                  Assert.Null(fenetre.PictureBox1.Image)

                  Dim autre As New Menu_General
                  autre.Show()
                  autre.newmenu.PerformClick()
                  Assert.Equal(2, Application.OpenForms.OfType(Of nouvconf).Count(Function(f) f.Visible))
                  Assert.False(autre.Visible)
              End Sub)
    End Sub

    <Fact>
    Sub OpenShowsTheConfigurationsToChooseFrom()
        RunUi(Sub()
                  Dim fenetre As New Menu_General
                  fenetre.Show()
                  fenetre.openbuton.PerformClick()
                  Assert.Single(Shown(Of configuration)().config.Items.Cast(Of String), Function(d) d.EndsWith("essai"))
                  Assert.False(fenetre.Visible)

                  Dim autre As New Menu_General
                  autre.Show()
                  autre.MenuItem3.PerformClick()
                  Assert.Equal(2, Application.OpenForms.OfType(Of configuration).Count(Function(f) f.Visible))
              End Sub)
    End Sub

    <Fact>
    Sub ExitEndsTheProgramWithItsHiddenWindows()
        RunUi(Sub()
                  For Each sortir In {"exitbuton", "MenuItem7"}
                      Dim fenetre As New Menu_General
                      Dim cachee As New paramètres
                      cachee.Show()
                      cachee.Visible = False
                      AddHandler fenetre.Shown, Sub()
                                                    If sortir = "exitbuton" Then fenetre.exitbuton.PerformClick() Else fenetre.MenuItem7.PerformClick()
                                                End Sub
                      Application.Run(fenetre)
                      Assert.True(fenetre.IsDisposed)
                      Assert.True(cachee.IsDisposed)
                  Next
              End Sub)
    End Sub

    <Fact>
    Sub HelpOpensTheHelpPageOfTheInstallFolder()
        Dim dossier = Path.Combine(Path.GetTempPath(), "rvparameter-aide-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dossier)
        Dim vu = Path.Combine(dossier, "vu.htm")
        ' The help viewer that Mono starts (MONO_HELP_VIEWER) keeps a copy of the page it is given
        ' (the C: mapping preloaded in the test host is handed on to it).
        File.WriteAllText(Path.Combine(dossier, "viewer"), "#!/bin/sh" & vbLf & "cat ""$1"" > """ & vu & ".part"" && mv """ & vu & ".part"" """ & vu & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & Path.Combine(dossier, "viewer") & """").WaitForExit(5000)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Path.Combine(dossier, "viewer"))
        Try
            RunUi(Sub()
                      Dim fenetre As New Menu_General
                      fenetre.Show()
                      For Each aide As Action In {Sub() fenetre.helpbuton.PerformClick(), Sub() fenetre.MenuItem12.PerformClick()}
                          File.Delete(vu)
                          aide()
                          Dim fin = DateTime.Now.AddSeconds(10)
                          While Not File.Exists(vu) AndAlso DateTime.Now < fin
                              Threading.Thread.Sleep(50)
                          End While
                          Assert.Contains("Entrer Mode édition", File.ReadAllText(vu))
                      Next
                      Assert.Empty(Messages)
                  End Sub)
        Finally
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Nothing)
            Directory.Delete(dossier, True)
        End Try
    End Sub

    <Fact>
    Sub EditModeShowsTheToolsAndLeavingItHidesThem()
        RunUi(Sub()
                  Dim fenetre = OpenEssai()
                  Dim outils As Control() = {fenetre.editsave, fenetre.editpencil1, fenetre.editline1, fenetre.editblack1, fenetre.editwhite1, fenetre.RadioButton5, fenetre.annuler, fenetre.CheckBox1, fenetre.Texte, fenetre.envoitext}
                  Dim entrees As Action() = {Sub() fenetre.editbuton.PerformClick(), Sub() fenetre.MenuItem2.PerformClick()}
                  Dim sorties As Action() = {Sub() fenetre.editbutondesactivate.PerformClick(), Sub() fenetre.MenuItem14.PerformClick()}
                  For i = 0 To 1
                      entrees(i)()
                      Assert.All(outils, Sub(c) Assert.True(c.Visible, c.Name))
                      Assert.True(fenetre.MenuItem15.Enabled AndAlso fenetre.MenuItem22.Enabled AndAlso fenetre.MenuItem14.Enabled)
                      Assert.False(fenetre.MenuItem2.Enabled)
                      Assert.True(fenetre.editbutondesactivate.Visible)
                      Assert.False(fenetre.editbuton.Visible)
                      ' Slot 1 of "essai" is a picture: saving on, text entry off.
                      Assert.True(fenetre.editsave.Enabled)
                      Assert.False(fenetre.Texte.Enabled)

                      fenetre.editline1.PerformClick()
                      sorties(i)()
                      Assert.All(outils, Sub(c) Assert.False(c.Visible, c.Name))
                      Assert.False(fenetre.editline2.Visible)
                      Assert.False(fenetre.MenuItem15.Enabled OrElse fenetre.MenuItem14.Enabled)
                      Assert.True(fenetre.editbuton.Visible AndAlso fenetre.MenuItem2.Enabled)
                  Next
              End Sub)
    End Sub

    <Fact>
    Sub DrawingASlotThenCancellingOrSavingIt()
        RunUi(Sub()
                  Dim fenetre = OpenEssai()
                  fenetre.editbuton.PerformClick()
                  fenetre.editfullrectangle1.PerformClick()
                  fenetre.editblack1.PerformClick()
                  Settle()
                  Dim image = fenetre.ImagePrincipale
                  Assert.Equal(Color.White.ToArgb(), ScreenPixel(image, 50, 25).ToArgb())

                  ' A release the picture did not capture draws nothing.
                  Release(fenetre, 100, 50, False)
                  Assert.Equal(Color.White.ToArgb(), ScreenPixel(image, 50, 25).ToArgb())

                  ' A filled black rectangle from the picture's corner to the release point.
                  Release(fenetre, 100, 50, True)
                  Assert.Equal(Color.Black.ToArgb(), ScreenPixel(image, 50, 25).ToArgb())
                  Assert.Equal(Color.White.ToArgb(), ScreenPixel(image, 200, 100).ToArgb())

                  ' A drag up and to the left fills the box between its two corners as well.
                  fenetre.editwhite1.PerformClick()
                  Release(fenetre, 40, 20, True)
                  Assert.Equal(Color.White.ToArgb(), ScreenPixel(image, 70, 35).ToArgb())
                  Assert.Equal(Color.Black.ToArgb(), ScreenPixel(image, 30, 15).ToArgb())
                  fenetre.editblack1.PerformClick()

                  ' Annuler shows the slot's pictures again from its files.
                  fenetre.annuler.PerformClick()
                  Settle()
                  Assert.Equal(Color.White.ToArgb(), ScreenPixel(image, 50, 25).ToArgb())

                  ' Sauver writes what is on screen into the slot's files.
                  fenetre.PreviousPoint = Point.Empty
                  Release(fenetre, 100, 50, True)
                  fenetre.MenuItem15.PerformClick()
                  Using grande As New Bitmap(Local(Essai & "\1+.bmp")), petite As New Bitmap(Local(Essai & "\1.bmp"))
                      Assert.Equal(Color.Black.ToArgb(), grande.GetPixel(50, 25).ToArgb())
                      Assert.Equal(Color.White.ToArgb(), grande.GetPixel(200, 100).ToArgb())
                      Assert.Equal(Color.Black.ToArgb(), petite.GetPixel(16, 8).ToArgb())
                  End Using
              End Sub)
    End Sub

    <Fact>
    Sub SettingsButtonOpensTheSettingsOnTheFolderAndPort()
        RunUi(Sub()
                  Dim fenetre = OpenEssai()
                  fenetre.settingsbuton.PerformClick()
                  Dim reglages = Shown(Of paramètres)()
                  Assert.Equal(fenetre.chemindossier.Text, reglages.Label1.Text)
                  Assert.True(reglages.Com1.Checked)
                  Assert.False(fenetre.Visible)
              End Sub)
    End Sub

End Class
