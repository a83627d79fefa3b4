Public Class MainWindowTests

    <Fact>
    Sub MainWindowOpensAndRunEndsWhenItCloses()
        RunUi(Sub()
                  Dim fenetre As New Menu_General
                  AddHandler fenetre.Shown, Sub() fenetre.Close()
                  Application.Run(fenetre)
                  Assert.True(fenetre.IsDisposed)
                  Assert.Equal("Image 01", fenetre.Etage.Text)
              End Sub)
    End Sub

End Class
