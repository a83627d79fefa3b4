Imports System
Imports System.Drawing
Imports System.IO
''' <summary>
''' Confirmation dialog for replacing the contents of a configuration folder. nomconfig2 holds the
''' target folder and nomconfig3 the folder it is compared against; both controls are hidden. Non
''' shows the main window on the folder as it is. Oui rebuilds the folder from the display and the
''' default files.
''' </summary>
Public Class remplacerrepertoire2
    Inherits System.Windows.Forms.Form

#Region "fermeture remplacer repertoire"
    ''' <summary>
    ''' Opens a new Menu_General on the folder in nomconfig2 without changing any file. Screen 1 is
    ''' shown from 1.bmp and 1+.bmp when 1.bmp exists; otherwise 0.bmp is loaded into both boxes.
    ''' </summary>
    Private Sub Cancelbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelbutton2.Click
        Dim chemin2 As String
        Dim chemin2etage2 As String
        Dim chemin2pixel As String
        Dim MenuGeneralpartie2 As New Menu_General
        chemin2 = nomconfig2.Text & "\1.bmp"
        chemin2pixel = nomconfig2.Text & "\1+.bmp"
        chemin2etage2 = nomconfig2.Text & "\0.bmp"
        'le bouton ascensseur du menu principal a la solution remplacer dossier est maintenant actif
        MenuGeneralpartie2.ascensdown.Enabled = True
        MenuGeneralpartie2.ascensup.Enabled = True
        MenuGeneralpartie2.ascenseur.Enabled = True
        MenuGeneralpartie2.newbuton.Enabled = True
        MenuGeneralpartie2.editbuton.Enabled = True
        MenuGeneralpartie2.downloadbuton.Enabled = True
        MenuGeneralpartie2.downloadbutontot.Enabled = True
        MenuGeneralpartie2.uploadbuton.Enabled = True
        MenuGeneralpartie2.uploadbutontot.Enabled = True
        MenuGeneralpartie2.importimage.Enabled = True
        MenuGeneralpartie2.settingsbuton.Enabled = True

        ' 1.bmp and 1+.bmp must both exist, or 0.bmp is shown; the load throws
        ' FileNotFoundException when 0.bmp is absent.
        If File.Exists(chemin2) AndAlso File.Exists(chemin2pixel) Then
            MenuGeneralpartie2.chemindossier.Text = nomconfig2.Text
            MenuGeneralpartie2.ImagePrincipale.Image = Nothing
            MenuGeneralpartie2.PictureBox1.Image = Nothing
            MenuGeneralpartie2.ImagePrincipale.Image = Image.FromFile(chemin2pixel)
            MenuGeneralpartie2.PictureBox1.Image = Image.FromFile(chemin2)
            MenuGeneralpartie2.CheckBox1.Checked = False
            MenuGeneralpartie2.Etage.Text = "Image 01"
        Else
            MenuGeneralpartie2.chemindossier.Text = nomconfig2.Text
            MenuGeneralpartie2.ImagePrincipale.Image = Nothing
            MenuGeneralpartie2.PictureBox1.Image = Nothing
            MenuGeneralpartie2.ImagePrincipale.Image = Image.FromFile(chemin2etage2)
            MenuGeneralpartie2.PictureBox1.Image = Image.FromFile(chemin2etage2)
            MenuGeneralpartie2.CheckBox1.Checked = False
            MenuGeneralpartie2.Etage.Text = "Image 01"
        End If

        ' The dialog is hidden, not closed.
        Me.Visible = False
        MenuGeneralpartie2.Visible = True
        MenuGeneralpartie2.Etage.Text = "Image 01"


    End Sub
#End Region

#Region "remplacerdossier"
    ''' <summary>
    ''' Replaces the folder in nomconfig2 in five steps. It clears old images and settings, reads
    ''' screens from the display over the serial port, and saves each one as N.bmp and N+.bmp. It
    ''' then installs the default settings file and images, and shows a new Menu_General on the
    ''' folder.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' The two texts are compared exactly, with no path normalisation. OkButton stays disabled
        ' afterwards, so Non is the way out of the dialog.
        If nomconfig2.Text = nomconfig3.Text Then
            MsgBox("Veuillez changer de répertoire de configuration avant de remplacer le dossier SVP")
            OkButton.Enabled = False
            Exit Sub
        End If
        '*********************************************************************************
        '********Creation du nouveau dossier : affichage message d'information
        '*********************************************************************************
        MsgBox("Veuillez patienter pendant la création du dossier SVP")
        Dim chemin2 As String
        Dim chemin2etage2 As String
        Dim chemin2pixel As String
        ' The serial link uses this new Menu_General's port text, that of the open configuration,
        ' and MSComm1. It is also the form shown at the end.
        Dim MenuGeneralpartie2 As New Menu_General
        Get_Private_Profile_String("communication", "port", "COM1", MenuGeneralpartie2.port.Text, nomconfig3.Text & "\RVConfigurator.ini")
        OkButton.Enabled = False
        Cancelbutton2.Enabled = False
        '*********************************************************************************
        '********Suppression de l'ancien repertoire et des anciennes images: effacement
        '*********************************************************************************
        Dim indice As Integer
        ' Only files numbered 1 to 77 are cleared. The checks for the settings file and 0.bmp sit
        ' inside the loop, so they act on the first pass and find nothing afterwards.
        For indice = 1 To 77
            If File.Exists(nomconfig2.Text & "\" & CStr(indice) & ".bmp") Then
                File.Delete(nomconfig2.Text & "\" & CStr(indice) & ".bmp")
            End If
            If File.Exists(nomconfig2.Text & "\" & CStr(indice) & "+.bmp") Then
                File.Delete(nomconfig2.Text & "\" & CStr(indice) & "+.bmp")
            End If
            If File.Exists(nomconfig2.Text & "\" & "RVConfigurator.ini") Then
                File.Delete(nomconfig2.Text & "\" & "RVConfigurator.ini")
            End If
            '*********************************************************************************
            '********Suppression du fichier de l'ancien etage0, le critère de choix
            ' étant l'existence du fichier image1.bmp, un fichier 0.bmp persistant de l'ancien 
            ' ne serait plus détecté.
            '*********************************************************************************
            If File.Exists(nomconfig2.Text & "\" & "0.bmp") Then
                File.Delete(nomconfig2.Text & "\" & "0.bmp")
            End If
        Next

        Dim str As String
        For motif As Integer = 1 To 32
            ' Screen 20 is never read. On that pass the counter is raised to 21 before use, and
            ' Next then goes on from 22. The loop therefore handles 31 screens and leaves no
            ' 20.bmp or 20+.bmp in the folder.
            If motif = 20 Then motif = motif + 1
            ' Eight temp files, one per block. Block n holds rows 8*(n-1) to 8*(n-1)+7 of the
            ' current screen.
            Dim chemincomplet1 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup1.bin"
            Dim chemincomplet2 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup2.bin"
            Dim chemincomplet3 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup3.bin"
            Dim chemincomplet4 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup4.bin"
            Dim chemincomplet5 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup5.bin"
            Dim chemincomplet6 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup6.bin"
            Dim chemincomplet7 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup7.bin"
            Dim chemincomplet8 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup8.bin"

            ' Efface les fichiers de sauvegarde des précédents affichages
            File.Delete(chemincomplet1)
            File.Delete(chemincomplet2)
            File.Delete(chemincomplet3)
            File.Delete(chemincomplet4)
            File.Delete(chemincomplet5)
            File.Delete(chemincomplet6)
            File.Delete(chemincomplet7)
            File.Delete(chemincomplet8)


            ' For screen 21 these are 21.bmp (128x64) and 21+.bmp (384x192).
            Dim chemin As String = nomconfig2.Text & "\" & CStr(motif) & ".bmp"
            Dim chemin1 As String = nomconfig2.Text & "\" & CStr(motif) & "+.bmp"
            chemin2etage2 = nomconfig2.Text & "\" & "0.bmp"

            '******************************************************************************************
            '****"Chargement des 8 blocs de 16 adresses dans le LCD , réception des données" ************
            '******************************************************************************************     
            Dim stringreadertotal As String
            '*********************************************************************************
            '**********connexion a l'afficheur********************************************
            '*********************************************************************************

            str = System.IO.Directory.GetCurrentDirectory


            Dim str1(128) As [String]

            ' Port text other than COM1 to COM4 leaves PortSelectionné at its current value.
            If MenuGeneralpartie2.port.Text = "COM1" Then
                MenuGeneralpartie2.PortSelectionné = 1
            ElseIf MenuGeneralpartie2.port.Text = "COM2" Then
                MenuGeneralpartie2.PortSelectionné = 2
            ElseIf MenuGeneralpartie2.port.Text = "COM3" Then
                MenuGeneralpartie2.PortSelectionné = 3
            ElseIf MenuGeneralpartie2.port.Text = "COM4" Then
                MenuGeneralpartie2.PortSelectionné = 4
            End If

            MenuGeneralpartie2.MSComm1.CommPort = MenuGeneralpartie2.PortSelectionné

            ' Paramétrage de la configuration 
            MenuGeneralpartie2.MSComm1.Settings = "38400,N,8,1"

            Try
                ' Opening throws if the port is missing or in use, and control goes to the Catch
                ' below.
                MenuGeneralpartie2.MSComm1.PortOpen = True

                ' Each exchange sends a command and waits for a reply ending in a carriage return.
                ' "connect" must come back as "connect" followed by a carriage return.
                MenuGeneralpartie2.MSComm1.Output = "connect"
                Dim resultat3 As String = ""
                Dim respt1 As Integer = 0
                Dim heure As Object = Now
                ' The loop ends on the first carriage return in the gathered input, or once more
                ' than 10 whole seconds have passed. InStr gives a position, and any non-zero
                ' position ends the loop. DateDiff counts second boundaries crossed, so the wait
                ' lasts between 10 and 11 seconds. DoEvents lets clicks through during the wait;
                ' the two buttons were disabled above, so they cannot start this handler again.
                Do
                    Application.DoEvents()
                    respt1 = DateDiff(DateInterval.Second, heure, Now)
                    resultat3 &= MenuGeneralpartie2.MSComm1.Input
                Loop Until InStr(resultat3, vbCr) Or (respt1 > 10)

                '******************************************************
                '***********               TIMEOUT             ********
                '******************************************************
                'Verifier si on depasse le temps maximum d'attente
                'Et rester toujours a l'ecoute
                If respt1 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                    ' Exit For leaves the screen loop entirely, so the remaining screens are not
                    ' read, but the default files below are still installed. The port is closed
                    ' first because the disconnect exchange is skipped.
                    Exit For
                End If
                'attention a bien attendre la validation de la commande 
                'traitement de l'entête
                If resultat3 = "connect" & vbCr Then
                    ' The screen number is always two digits, so each command is 12 characters:
                    ' screen 7 block 0 sends "trame__07r00" and screen 12 sends "trame__12r00".
                    ' The block digit follows the "r".
                    If motif < 10 Then
                        MenuGeneralpartie2.MSComm1.Output = "trame__" & "0" & CStr(motif) & "r" & "00"
                    Else
                        MenuGeneralpartie2.MSComm1.Output = "trame__" & CStr(motif) & "r" & "00"

                    End If

                    'attente de lecture du buffer retour
                    Dim resultat7 As String = ""
                    Dim respt As Integer = 0
                    Dim heure1 As Object = Now
                    ' Same wait as for connect: it stops on a carriage return or after more than
                    ' 10 whole seconds.
                    Do
                        Application.DoEvents()
                        respt = DateDiff(DateInterval.Second, heure1, Now)
                        resultat7 &= MenuGeneralpartie2.MSComm1.Input

                    Loop Until InStr(resultat7, vbCr) Or (respt > 10)
                    '******************************************************
                    '***********               TIMEOUT             ********
                    '******************************************************
                    'Verifier si on depasse le temps maximum d'attente
                    'Et rester toujours a l'ecoute
                    If respt > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        MenuGeneralpartie2.MSComm1.PortOpen = False
                        Exit For
                    End If
                    ' The echo is accepted with or without the leading zero on the screen number.
                    If resultat7 = "trame__" & CStr(motif) & "r" & "00" & vbCr _
                    Or resultat7 = "trame__0" & CStr(motif) & "r" & "00" & vbCr Then
                        RVProc.Attente(100)
                        If motif < 10 Then
                            MenuGeneralpartie2.MSComm1.Output = "trame__" & "0" & motif & "r" & 1 & "0"
                        Else
                            MenuGeneralpartie2.MSComm1.Output = "trame__" & motif & "r" & 1 & "0"
                        End If

                        'attente de lecture du buffer retour
                        Dim resultat4 As String = ""
                        Dim respt2 As Integer = 0
                        Dim heure2 As Object = Now
                        Do
                            Application.DoEvents()
                            respt2 = DateDiff(DateInterval.Second, heure2, Now)
                            resultat4 &= MenuGeneralpartie2.MSComm1.Input

                        Loop Until InStr(resultat4, vbCr) Or (respt2 > 10)
                        '******************************************************
                        '***********               TIMEOUT             ********
                        '******************************************************
                        'Verifier si on depasse le temps maximum d'attente
                        'Et rester toujours a l'ecoute
                        If respt2 > 10 Then
                            MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                            MenuGeneralpartie2.MSComm1.PortOpen = False
                            Exit For
                        End If
                        '***************************************traitement repense bloc1


                        'stockage du premier bloc de 16 donnees
                        stringreadertotal = Mid(resultat4, 13, 256)
                        ' The header echoed before the data is 12 characters, for example
                        ' "trame__07r10" for screen 7 block 1, so the text kept starts at
                        ' character 13. The 256 characters after it are 128 two-digit hex bytes,
                        ' one per pixel column, written as a single line.
                        Dim fichierdestocktotal1 As New StreamWriter(chemincomplet1, True)
                        fichierdestocktotal1.Write(stringreadertotal)
                        fichierdestocktotal1.WriteLine()
                        fichierdestocktotal1.Close()

                    Else
                        MsgBox("problème de communication")
                        MenuGeneralpartie2.MSComm1.PortOpen = False
                        Exit For
                    End If

                End If
                '######################################################################################################


                If motif < 10 Then
                    ' Blocks 2 to 8 repeat the block 1 exchange with block digits 2 to 8. Each
                    ' reply is cut from character 13 and appended to its own temp file.
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & "0" & motif & "r" & "2" & "0"
                Else
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & motif & "r" & "2" & "0"
                End If

                'attente de lecture du buffer retour
                Dim resultat5 As String = ""
                Dim respt3 As Integer = 0
                Dim heure3 As Object = Now
                Do
                    Application.DoEvents()
                    respt3 = DateDiff(DateInterval.Second, heure3, Now)
                    resultat5 &= MenuGeneralpartie2.MSComm1.Input

                Loop Until InStr(resultat5, vbCr) Or (respt3 > 10)
                '******************************************************
                '***********               TIMEOUT             ********
                '******************************************************
                'Verifier si on depasse le temps maximum d'attente
                'Et rester toujours a l'ecoute
                If respt3 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                    Exit For
                End If
                '***************************************traitement repense bloc2


                'stockage du second bloc de 16 donnees
                stringreadertotal = Mid(resultat5, 13, 256)
                Dim fichierdestocktotal2 As New StreamWriter(chemincomplet2, True)
                fichierdestocktotal2.Write(stringreadertotal)
                fichierdestocktotal2.WriteLine()
                fichierdestocktotal2.Close()

                'attente de lecture du buffer retour
                If motif < 10 Then
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & "0" & motif & "r" & "3" & "0"
                Else
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & motif & "r" & "3" & "0"
                End If
                Dim resultat6 As String = ""
                Dim respt4 As Integer = 0
                Dim heure4 As Object = Now
                Do
                    Application.DoEvents()
                    respt4 = DateDiff(DateInterval.Second, heure4, Now)
                    resultat6 &= MenuGeneralpartie2.MSComm1.Input

                Loop Until InStr(resultat6, vbCr) Or (respt4 > 10)

                '******************************************************
                '***********               TIMEOUT             ********
                '******************************************************
                'Verifier si on depasse le temps maximum d'attente
                'Et rester toujours a l'ecoute
                If respt4 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                    Exit For
                End If
                '***************************************traitement repense bloc3

                'stockage du troisieme bloc de 16 donnees
                stringreadertotal = Mid(resultat6, 13, 256)
                Dim fichierdestocktotal3 As New StreamWriter(chemincomplet3, True)
                fichierdestocktotal3.Write(stringreadertotal)
                fichierdestocktotal3.WriteLine()
                fichierdestocktotal3.Close()


                If motif < 10 Then
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & "0" & motif & "r" & "4" & "0"
                Else
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & motif & "r" & "4" & "0"
                End If

                'attente de lecture du buffer retour
                Dim resultat9 As String = ""
                Dim respt6 As Integer = 0
                Dim heure6 As Object = Now
                Do
                    Application.DoEvents()
                    respt6 = DateDiff(DateInterval.Second, heure6, Now)
                    resultat9 &= MenuGeneralpartie2.MSComm1.Input

                Loop Until InStr(resultat9, vbCr) Or (respt6 > 10)
                '******************************************************
                '***********               TIMEOUT             ********
                '******************************************************
                'Verifier si on depasse le temps maximum d'attente
                'Et rester toujours a l'ecoute
                If respt6 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                    Exit For
                End If
                '***************************************traitement repense bloc4


                'stockage du quatrieme bloc de 16 donnees
                stringreadertotal = Mid(resultat9, 13, 256)
                Dim fichierdestocktotal4 As New StreamWriter(chemincomplet4, True)
                fichierdestocktotal4.Write(stringreadertotal)
                fichierdestocktotal4.WriteLine()
                fichierdestocktotal4.Close()


                'stockage du cinquieme bloc de 16 donnees
                If motif < 10 Then
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & "0" & motif & "r" & "5" & "0"
                Else
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & motif & "r" & "5" & "0"
                End If

                'attente de lecture du buffer retour
                Dim resultat8 As String = ""
                Dim respt5 As Integer = 0
                Dim heure5 As Object = Now
                Do
                    Application.DoEvents()
                    respt5 = DateDiff(DateInterval.Second, heure5, Now)
                    resultat8 &= MenuGeneralpartie2.MSComm1.Input

                Loop Until InStr(resultat8, vbCr) Or (respt5 > 10)
                '******************************************************
                '***********               TIMEOUT             ********
                '******************************************************
                'Verifier si on depasse le temps maximum d'attente
                'Et rester toujours a l'ecoute
                If respt5 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                    Exit For
                End If

                '***************************************traitement repense bloc5
                stringreadertotal = Mid(resultat8, 13, 256)
                Dim fichierdestocktotal5 As New StreamWriter(chemincomplet5, True)
                fichierdestocktotal5.Write(stringreadertotal)
                fichierdestocktotal5.WriteLine()
                fichierdestocktotal5.Close()



                'stockage du sixieme bloc de 16 donnees
                If motif < 10 Then
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & "0" & motif & "r" & "6" & "0"
                Else
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & motif & "r" & "6" & "0"
                End If

                'attente de lecture du buffer retour
                Dim resultat10 As String = ""
                Dim respt7 As Integer = 0
                Dim heure7 As Object = Now
                Do
                    Application.DoEvents()
                    respt7 = DateDiff(DateInterval.Second, heure7, Now)
                    resultat10 &= MenuGeneralpartie2.MSComm1.Input

                Loop Until InStr(resultat10, vbCr) Or (respt7 > 10)
                '******************************************************
                '***********               TIMEOUT             ********
                '******************************************************
                'Verifier si on depasse le temps maximum d'attente
                'Et rester toujours a l'ecoute
                If respt7 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                    Exit For
                End If
                '***************************************traitement repense bloc6
                stringreadertotal = Mid(resultat10, 13, 256)
                Dim fichierdestocktotal6 As New StreamWriter(chemincomplet6, True)
                fichierdestocktotal6.Write(stringreadertotal)
                fichierdestocktotal6.WriteLine()
                fichierdestocktotal6.Close()


                'stockage du septieme bloc de 16 donnees
                If motif < 10 Then
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & "0" & motif & "r" & "7" & "0"
                Else
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & motif & "r" & "7" & "0"
                End If

                'attente de lecture du buffer retour
                Dim resultat11 As String = ""
                Dim respt8 As Integer = 0
                Dim heure8 As Object = Now
                Do
                    Application.DoEvents()
                    respt8 = DateDiff(DateInterval.Second, heure8, Now)
                    resultat11 &= MenuGeneralpartie2.MSComm1.Input

                Loop Until InStr(resultat11, vbCr) Or (respt8 > 10)
                '******************************************************
                '***********               TIMEOUT             ********
                '******************************************************
                'Verifier si on depasse le temps maximum d'attente
                'Et rester toujours a l'ecoute
                If respt8 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                    Exit For
                End If
                '***************************************traitement repense bloc7
                stringreadertotal = Mid(resultat11, 13, 256)
                Dim fichierdestocktotal7 As New StreamWriter(chemincomplet7, True)
                fichierdestocktotal7.Write(stringreadertotal)
                fichierdestocktotal7.WriteLine()
                fichierdestocktotal7.Close()


                'stockage du huitieme bloc de 16 donnees
                If motif < 10 Then
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & "0" & motif & "r" & "8" & "0"
                Else
                    MenuGeneralpartie2.MSComm1.Output = "trame__" & motif & "r" & "8" & "0"
                End If

                'attente de lecture du buffer retour
                Dim resultat12 As String = ""
                Dim respt9 As Integer = 0
                Dim heure9 As Object = Now
                Do
                    Application.DoEvents()
                    respt9 = DateDiff(DateInterval.Second, heure9, Now)
                    resultat12 &= MenuGeneralpartie2.MSComm1.Input

                Loop Until InStr(resultat12, vbCr) Or (respt9 > 10)
                '******************************************************
                '***********               TIMEOUT             ********
                '******************************************************
                'Verifier si on depasse le temps maximum d'attente
                'Et rester toujours a l'ecoute
                If respt9 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                    Exit For
                End If
                '***************************************traitement repense bloc8
                stringreadertotal = Mid(resultat12, 13, 256)
                Dim fichierdestocktotal8 As New StreamWriter(chemincomplet8, True)
                fichierdestocktotal8.Write(stringreadertotal)
                fichierdestocktotal8.WriteLine()
                fichierdestocktotal8.Close()

                ' The port is closed on both outcomes; a wrong reply to "disconn" only adds a
                ' message.
                MenuGeneralpartie2.MSComm1.Output = "disconn"

                'attente de lecture du buffer retour
                Dim resultatfin As String = ""
                Dim respt10 As Integer = 0
                Dim heure10 As Object = Now
                Do
                    Application.DoEvents()
                    respt10 = DateDiff(DateInterval.Second, heure10, Now)
                    resultatfin &= MenuGeneralpartie2.MSComm1.Input

                Loop Until InStr(resultatfin, vbCr) Or (respt10 > 10)
                '******************************************************
                '***********               TIMEOUT             ********
                '******************************************************
                'Verifier si on depasse le temps maximum d'attente
                'Et rester toujours a l'ecoute
                If respt10 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                    Exit For
                End If
                'deconnection
                If resultatfin = "disconn" & Chr(13) Then
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                Else
                    MenuGeneralpartie2.MSComm1.PortOpen = False
                    MsgBox("Problème de déconnexion")
                End If

            Catch ex As Exception
                ' Any exception from opening the port or from the exchange lands here. The screen
                ' loop is then left, so the remaining screens are not read.
                MsgBox("Veuillez vérifier que le mg.port sélectionné est disponible")
                Exit For


            End Try


            '*********************conversion des 8*16 bits (128 bits) recus et stockes en 8 octets par 
            '******************les deniers octets dans chaque image 

            Dim imagepixel As Bitmap
            ' A new 32bpp ARGB bitmap starts fully transparent. Rows whose block file is missing
            ' stay transparent and come out black in the enlarged image, because only pure white
            ' is kept white there.
            imagepixel = New Bitmap(128, 64, System.Drawing.Imaging.PixelFormat.Format32bppArgb)

            Dim i As Integer
            Dim j As Integer
            Dim k As Integer
            Dim exp As Integer
            Dim donneehexa As String
            Dim donneedecimale As String
            Dim pixel1 As Color


            'test des pixels coloriés par le fichier tableaurecup1.bin

            If File.Exists(chemincomplet1) Then
                ' Decodes block 1 into rows 0 to 7. z runs 1, 3, ..., 255, so k goes from 0 to 127
                ' and takes one two-character hex byte per column. Bit b of that byte sets row b.
                ' For example "81" is 129, which has bits 0 and 7 set, so rows 0 and 7 of that
                ' column turn black and the other rows white.
                k = -1
                For z As Integer = 1 To 255 Step 2

                    'on est colonne de pixel
                    k = k + 1

                    ' The file is reopened for every column and only its first line is read. Only
                    ' the first stored response counts, and the deletes at the top of the pass
                    ' make that line the one from this screen.
                    Dim fichierrecover1 As New StreamReader(chemincomplet1, True)

                    'lecture du bloc 1 de 16 adresses de la trame totale recupérée 
                    'par l'afficheur LCD
                    donneehexa = Mid(fichierrecover1.ReadLine, z, 2)

                    ' le code HEXA est ici converti en décimal 
                    donneedecimale = CStr(RVProc.HexStrToInt(donneehexa))
                    Dim bit(8) As Integer

                    'lecture des 8 lignes de la colonne repérée avec le valeur #
                    'de 0 a 7
                    For bitnumero As Integer = 0 To 7
                        j = bitnumero

                        exp = CInt(2 ^ j)
                        ' exp is 2 to the power of the bit number, so this tests bit j of the
                        ' byte.
                        If (CLng(donneedecimale) And exp) <> 0 Then
                            bit(j + 1) = 1
                            imagepixel.SetPixel(k, j, Color.Black)
                        Else
                            bit(j + 1) = 0
                            imagepixel.SetPixel(k, j, Color.White)
                        End If
                        fichierrecover1.Close()
                    Next
                Next
                ' PictureBox1 shows imagepixel once block 1 is decoded.
                MenuGeneralpartie2.PictureBox1.Image = imagepixel
            End If

            '====================================================bloc2
            '========================================================pixels2
            If File.Exists(chemincomplet2) Then
                k = -1
                For z As Integer = 1 To 255 Step 2

                    'on est colonne de pixel
                    k = k + 1

                    Dim fichierrecover2 As New StreamReader(chemincomplet2, True)

                    'lecture du bloc de 16 adresses de la trame totale recupérée 
                    'par l'afficheur LCD
                    donneehexa = Mid(fichierrecover2.ReadLine, z, 2)

                    ' le code HEXA est ici converti en décimal 
                    donneedecimale = CStr(RVProc.HexStrToInt(donneehexa))
                    Dim bit(8) As Integer

                    'lecture des 8 lignes de la colonne repérée avec le valeur #
                    'de 0 a 7
                    For bitnumero As Integer = 0 To 7
                        ' Block n covers rows 8*(n-1) to 8*(n-1)+7, so the eight blocks fill the
                        ' 64 rows. Here bit 3 of a block 2 byte lands on row 11.
                        j = bitnumero + 8

                        exp = CInt(2 ^ bitnumero)
                        If (CLng(donneedecimale) And exp) <> 0 Then
                            bit(bitnumero + 1) = 1
                            imagepixel.SetPixel(k, j, Color.Black)
                        Else
                            bit(bitnumero + 1) = 0
                            imagepixel.SetPixel(k, j, Color.White)
                        End If

                        fichierrecover2.Close()
                    Next
                Next
                MenuGeneralpartie2.PictureBox1.Image = imagepixel
            End If
            '=====================================================bloc3
            '========================================================pixels3
            If File.Exists(chemincomplet3) Then
                k = -1
                For z As Integer = 1 To 255 Step 2

                    'on est colonne de pixel
                    k = k + 1
                    Dim fichierrecover3 As New StreamReader(chemincomplet3, True)
                    'reception des 8 octets a convertir en hexa decimal 
                    donneehexa = Mid(fichierrecover3.ReadLine, z, 2)
                    ' le code HEXA est ici converti en décimal 
                    donneedecimale = CStr(RVProc.HexStrToInt(donneehexa))
                    Dim bit(8) As Integer
                    'lecture des 8 lignes de la colonne repérée avec le valeur #
                    'de 0 a 7
                    For bitnumero As Integer = 0 To 7
                        j = bitnumero + 16
                        exp = CInt(2 ^ bitnumero)
                        If (CLng(donneedecimale) And exp) <> 0 Then
                            bit(bitnumero + 1) = 1
                            imagepixel.SetPixel(k, j, Color.Black)
                        Else
                            bit(bitnumero + 1) = 0
                            imagepixel.SetPixel(k, j, Color.White)
                        End If
                        fichierrecover3.Close()
                    Next
                Next
                MenuGeneralpartie2.PictureBox1.Image = imagepixel
            End If
            '=======================================================bloc4
            If File.Exists(chemincomplet4) Then
                k = -1
                For z As Integer = 1 To 255 Step 2

                    'on est colonne de pixel
                    k = k + 1

                    Dim fichierrecover4 As New StreamReader(chemincomplet4, True)

                    'lecture du bloc de 16 adresses de la trame totale recupérée 
                    'par l'afficheur LCD
                    donneehexa = Mid(fichierrecover4.ReadLine, z, 2)

                    ' le code HEXA est ici converti en décimal 
                    donneedecimale = CStr(RVProc.HexStrToInt(donneehexa))
                    Dim bit(8) As Integer

                    'lecture des 8 lignes de la colonne repérée avec le valeur #
                    'de 0 a 7
                    For bitnumero As Integer = 0 To 7
                        j = bitnumero + 24

                        exp = CInt(2 ^ bitnumero)
                        If (CLng(donneedecimale) And exp) <> 0 Then
                            bit(bitnumero + 1) = 1
                            imagepixel.SetPixel(k, j, Color.Black)
                        Else
                            bit(bitnumero + 1) = 0
                            imagepixel.SetPixel(k, j, Color.White)
                        End If

                        fichierrecover4.Close()
                    Next
                Next
                MenuGeneralpartie2.PictureBox1.Image = imagepixel
            End If
            '========================================================bloc5
            If File.Exists(chemincomplet5) Then
                k = -1
                For z As Integer = 1 To 255 Step 2
                    'on est colonne de pixel
                    k = k + 1

                    Dim fichierrecover5 As New StreamReader(chemincomplet5, True)

                    'lecture du bloc de 16 adresses de la trame totale recupérée 
                    'par l'afficheur LCD
                    donneehexa = Mid(fichierrecover5.ReadLine, z, 2)

                    ' le code HEXA est ici converti en décimal 
                    donneedecimale = CStr(RVProc.HexStrToInt(donneehexa))
                    Dim bit(8) As Integer

                    'lecture des 8 lignes de la colonne repérée avec le valeur #
                    'de 0 a 7
                    For bitnumero As Integer = 0 To 7
                        j = bitnumero + 32

                        exp = CInt(2 ^ bitnumero)
                        If (CLng(donneedecimale) And exp) <> 0 Then
                            bit(bitnumero + 1) = 1
                            imagepixel.SetPixel(k, j, Color.Black)
                        Else
                            bit(bitnumero + 1) = 0
                            imagepixel.SetPixel(k, j, Color.White)
                        End If

                        fichierrecover5.Close()
                    Next
                Next
                MenuGeneralpartie2.PictureBox1.Image = imagepixel
            End If
            '==================================================================bloc6
            If File.Exists(chemincomplet6) Then
                k = -1
                For z As Integer = 1 To 255 Step 2
                    'on est colonne de pixel
                    k = k + 1

                    Dim fichierrecover6 As New StreamReader(chemincomplet6, True)

                    'lecture du bloc de 16 adresses de la trame totale recupérée 
                    'par l'afficheur LCD
                    donneehexa = Mid(fichierrecover6.ReadLine, z, 2)

                    ' le code HEXA est ici converti en décimal 
                    donneedecimale = CStr(RVProc.HexStrToInt(donneehexa))
                    Dim bit(8) As Integer

                    'lecture des 8 lignes de la colonne repérée avec le valeur #
                    'de 0 a 7
                    For bitnumero As Integer = 0 To 7
                        j = bitnumero + 40

                        exp = CInt(2 ^ bitnumero)
                        If (CLng(donneedecimale) And exp) <> 0 Then
                            bit(bitnumero + 1) = 1
                            imagepixel.SetPixel(k, j, Color.Black)
                        Else
                            bit(bitnumero + 1) = 0
                            imagepixel.SetPixel(k, j, Color.White)
                        End If

                        fichierrecover6.Close()
                    Next
                Next
                MenuGeneralpartie2.PictureBox1.Image = imagepixel
            End If
            '======================================================================bloc7
            If File.Exists(chemincomplet7) Then
                k = -1
                For z As Integer = 1 To 255 Step 2
                    'on est colonne de pixel
                    k = k + 1

                    Dim fichierrecover7 As New StreamReader(chemincomplet7, True)

                    'lecture du bloc de 16 adresses de la trame totale recupérée 
                    'par l'afficheur LCD
                    donneehexa = Mid(fichierrecover7.ReadLine, z, 2)

                    ' le code HEXA est ici converti en décimal 
                    donneedecimale = CStr(RVProc.HexStrToInt(donneehexa))
                    Dim bit(8) As Integer

                    'lecture des 8 lignes de la colonne repérée avec le valeur #
                    'de 0 a 7
                    For bitnumero As Integer = 0 To 7
                        j = bitnumero + 48

                        exp = CInt(2 ^ bitnumero)
                        If (CLng(donneedecimale) And exp) <> 0 Then
                            bit(bitnumero + 1) = 1
                            imagepixel.SetPixel(k, j, Color.Black)
                        Else
                            bit(bitnumero + 1) = 0
                            imagepixel.SetPixel(k, j, Color.White)
                        End If

                        fichierrecover7.Close()
                    Next
                Next
                MenuGeneralpartie2.PictureBox1.Image = imagepixel
            End If
            '================================================================bloc8
            If File.Exists(chemincomplet8) Then
                k = -1
                For z As Integer = 1 To 255 Step 2
                    'on est colonne de pixel
                    k = k + 1

                    Dim fichierrecover8 As New StreamReader(chemincomplet8, True)

                    'lecture du bloc de 16 adresses de la trame totale recupérée 
                    'par l'afficheur LCD
                    donneehexa = Mid(fichierrecover8.ReadLine, z, 2)

                    ' le code HEXA est ici converti en décimal 
                    donneedecimale = CStr(RVProc.HexStrToInt(donneehexa))
                    Dim bit(8) As Integer

                    'lecture des 8 lignes de la colonne repérée avec le valeur #
                    'de 0 a 7
                    For bitnumero As Integer = 0 To 7
                        j = bitnumero + 56

                        exp = CInt(2 ^ bitnumero)
                        If (CLng(donneedecimale) And exp) <> 0 Then
                            bit(bitnumero + 1) = 1
                            imagepixel.SetPixel(k, j, Color.Black)
                        Else
                            bit(bitnumero + 1) = 0
                            imagepixel.SetPixel(k, j, Color.White)
                        End If

                        fichierrecover8.Close()
                    Next
                Next
            End If

            '*******************************Transformer image 128X64 en image 128*3X64*3 
            ' en noir et blanc
            Dim newimage As New Bitmap(128 * 3, 64 * 3)

            For i = 0 To 128 - 1
                For j = 0 To 64 - 1
                    pixel1 = imagepixel.GetPixel(i, j)

                    ' Only an exact white pixel (255, 255, 255) stays white; black, transparent or
                    ' any other colour becomes black. Each source pixel fills a 3x3 square: pixel
                    ' (5, 2) covers x 15 to 17 and y 6 to 8 of the 384x192 image.
                    If (pixel1.R = 255) And (pixel1.G = 255) And (pixel1.B = 255) Then
                        newimage.SetPixel(3 * i, 3 * j, Color.White)
                        newimage.SetPixel(3 * i + 1, 3 * j, Color.White)
                        newimage.SetPixel(3 * i + 2, 3 * j, Color.White)

                        newimage.SetPixel(3 * i, 3 * j + 1, Color.White)
                        newimage.SetPixel(3 * i + 1, 3 * j + 1, Color.White)
                        newimage.SetPixel(3 * i + 2, 3 * j + 1, Color.White)

                        newimage.SetPixel(3 * i, 3 * j + 2, Color.White)
                        newimage.SetPixel(3 * i + 1, 3 * j + 2, Color.White)
                        newimage.SetPixel(3 * i + 2, 3 * j + 2, Color.White)

                    Else

                        newimage.SetPixel(3 * i, 3 * j, Color.Black)
                        newimage.SetPixel(3 * i + 1, 3 * j, Color.Black)
                        newimage.SetPixel(3 * i + 2, 3 * j, Color.Black)

                        newimage.SetPixel(3 * i, 3 * j + 1, Color.Black)
                        newimage.SetPixel(3 * i + 1, 3 * j + 1, Color.Black)
                        newimage.SetPixel(3 * i + 2, 3 * j + 1, Color.Black)

                        newimage.SetPixel(3 * i, 3 * j + 2, Color.Black)
                        newimage.SetPixel(3 * i + 1, 3 * j + 2, Color.Black)
                        newimage.SetPixel(3 * i + 2, 3 * j + 2, Color.Black)

                    End If
                Next
            Next
            MenuGeneralpartie2.ImagePrincipale.Image = newimage

            ' N.bmp is saved from the 128x64 imagepixel, and N+.bmp from the 384x192 enlargement.
            imagepixel.Save(chemin)
            MenuGeneralpartie2.ImagePrincipale.Image.Save(chemin1)
        Next
        '********************************************************************************
        '*****Remplacer dans la config de ce nouveau répertoire les informations****
        ' - Indiquer le nom de ce dossier
        '********************************************************************************
        chemin2 = nomconfig2.Text & "\" & "RVConfigurator.ini"
        ' File.Copy without overwrite throws IOException if the target exists. These copies
        ' succeed because the first loop removed the settings file and 0.bmp.
        File.Copy("C:\Program Files\MELBENOR\RVConfigurator\RVConfigurator.ini", chemin2)


        '********************************************************************************
        '*****recopie de l'image blanche par defaut dans le repertoire choisi     ********
        '************************

        File.Copy("C:\Program Files\MELBENOR\RVConfigurator\New\0.bmp", nomconfig2.Text & "\" & "0.bmp")
        ' Whatever was read from the display for screen 1 is replaced by the default 1.bmp and
        ' 1+.bmp. Both branches end with the same two copies; the If only decides whether the old
        ' files are deleted first so the copies do not fail.
        If File.Exists(nomconfig2.Text & "\1.bmp") Then
            File.Delete(nomconfig2.Text & "\1.bmp")
            File.Delete(nomconfig2.Text & "\1+.bmp")
            File.Copy("C:\Program Files\MELBENOR\RVConfigurator\New\1.bmp", nomconfig2.Text & "\1.bmp")
            File.Copy("C:\Program Files\MELBENOR\RVConfigurator\New\1+.bmp", nomconfig2.Text & "\1+.bmp")
        Else
            File.Copy("C:\Program Files\MELBENOR\RVConfigurator\New\1.bmp", nomconfig2.Text & "\1.bmp")
            File.Copy("C:\Program Files\MELBENOR\RVConfigurator\New\1+.bmp", nomconfig2.Text & "\1+.bmp")
        End If

        MsgBox("Traitement terminé")
        'redifinier le chemin d'acces du dossier pour la mise a jour du menu generale
        chemin2 = nomconfig2.Text & "\1.bmp"
        chemin2pixel = nomconfig2.Text & "\1+.bmp"
        chemin2etage2 = nomconfig2.Text & "\0.bmp"

        '********************************************************************************
        '*****Afficher dans le menu general le repertoire choisi   ********
        '************************

        'le bouton ascensseur du menu principal a la solution remplacer dossier est maintenant actif
        MenuGeneralpartie2.ascensdown.Enabled = True
        MenuGeneralpartie2.ascensup.Enabled = True
        MenuGeneralpartie2.ascenseur.Enabled = True
        MenuGeneralpartie2.newbuton.Enabled = True
        MenuGeneralpartie2.editbuton.Enabled = True
        MenuGeneralpartie2.downloadbuton.Enabled = True
        MenuGeneralpartie2.downloadbutontot.Enabled = True
        MenuGeneralpartie2.uploadbuton.Enabled = True
        MenuGeneralpartie2.uploadbutontot.Enabled = True
        MenuGeneralpartie2.importimage.Enabled = True
        MenuGeneralpartie2.settingsbuton.Enabled = True

        ' After the copies above, 1.bmp exists, so the first branch is the one taken.
        If File.Exists(chemin2) Then
            MenuGeneralpartie2.chemindossier.Text = nomconfig2.Text
            MenuGeneralpartie2.ImagePrincipale.Image = Nothing
            MenuGeneralpartie2.PictureBox1.Image = Nothing
            ' Image.FromFile keeps the file open until the image is disposed, so 1.bmp and 1+.bmp
            ' stay locked while they are shown.
            MenuGeneralpartie2.ImagePrincipale.Image = Image.FromFile(chemin2pixel)
            MenuGeneralpartie2.PictureBox1.Image = Image.FromFile(chemin2)
            MenuGeneralpartie2.CheckBox1.Checked = False
            MenuGeneralpartie2.Etage.Text = "Image 01"
        Else
            MenuGeneralpartie2.chemindossier.Text = nomconfig2.Text
            MenuGeneralpartie2.ImagePrincipale.Image = Nothing
            MenuGeneralpartie2.PictureBox1.Image = Nothing
            MenuGeneralpartie2.ImagePrincipale.Image = Image.FromFile(chemin2etage2)
            MenuGeneralpartie2.PictureBox1.Image = Image.FromFile(chemin2etage2)
            MenuGeneralpartie2.CheckBox1.Checked = False
            MenuGeneralpartie2.Etage.Text = "Image 01"
        End If
        'When the changes are done, re-enable these buttons
        OkButton.Enabled = True
        Cancelbutton2.Enabled = True

        Me.Visible = False
        MenuGeneralpartie2.Visible = True
        ' This overrides most of the Enabled = True settings above. newbuton is the only control
        ' from that list left enabled, and the editor tools below are hidden.
        MenuGeneralpartie2.downloadbuton.Enabled = False
        MenuGeneralpartie2.downloadbutontot.Enabled = False
        MenuGeneralpartie2.uploadbuton.Enabled = False
        MenuGeneralpartie2.uploadbutontot.Enabled = False
        MenuGeneralpartie2.importimage.Enabled = False
        MenuGeneralpartie2.importimage.Enabled = False
        MenuGeneralpartie2.editbuton.Enabled = False
        MenuGeneralpartie2.settingsbuton.Enabled = False
        MenuGeneralpartie2.policebutton.Enabled = False
        'le formulaire register du menu general
        MenuGeneralpartie2.MenuItem1.Enabled = False
        'le formulaire password du menu general
        MenuGeneralpartie2.MenuItem8.Enabled = False
        'le formulaire COMpassword du menu general
        MenuGeneralpartie2.MenuItem13.Enabled = False
        'onglet chargement afficheur
        MenuGeneralpartie2.echange.Enabled = False
        'onglet ascenseur animation
        MenuGeneralpartie2.ascenseur.Enabled = False
        MenuGeneralpartie2.ascensup.Enabled = False
        MenuGeneralpartie2.ascensdown.Enabled = False

        ' enlever le bouton sauver de l'editeur
        MenuGeneralpartie2.editsave.Visible = False
        MenuGeneralpartie2.editerase1.Visible = False
        MenuGeneralpartie2.editfilling1.Visible = False
        MenuGeneralpartie2.editblack1.Visible = False
        MenuGeneralpartie2.editwhite1.Visible = False
        MenuGeneralpartie2.editpencil1.Visible = False
        MenuGeneralpartie2.editline1.Visible = False
        MenuGeneralpartie2.editemptyrectangle1.Visible = False
        MenuGeneralpartie2.editfullrectangle1.Visible = False
        MenuGeneralpartie2.editemptycircle1.Visible = False
        MenuGeneralpartie2.editfullcircle1.Visible = False
        MenuGeneralpartie2.CheckBox1.Checked = False
        ' ImagePrincipale is left empty. PictureBox1 keeps the 1.bmp just loaded, and CheckBox1
        ' ends unchecked.
        MenuGeneralpartie2.ImagePrincipale.Image = Nothing
    End Sub
#End Region

End Class
