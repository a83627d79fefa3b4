' Downloads up to 32 frames from a serial-attached LCD display into a new folder named by the
' user, then hands over to a fresh Menu_General. For each frame number, the handler opens the
' port, sends "connect", requests eight 128-byte bands and appends each reply to its own temporary
' tableaurecupN.bin file. It then disconnects and reads those files back into a 128x64 two-colour
' bitmap, with band N filling rows 8(N-1) to 8N-1. Both that bitmap and a three-times enlarged
' copy are saved as "j.bmp" and "j+.bmp". The temporary files must be deleted at the start of
' every pass, because they are appended to and only their first line is drawn.
Imports CommBase
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports Microsoft.Win32



Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form


    'création d'une nouvelle config
    Private Sub uploadbutontot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uploadbutontot.Click


        '################################################################
        '##                  Interface                                       ##
        '################################################################


        downloadbuton.Enabled = False
        ' Upload, download, file and navigation controls are switched off before any work starts.
        ' The wait loops below call DoEvents, so the form keeps handling messages during the long
        ' download, and a disabled control cannot start a second exchange on the same port and
        ' temporary files.
        downloadbutontot.Enabled = False
        uploadbuton.Enabled = False
        uploadbutontot.Enabled = False
        importimage.Enabled = False
        importimage.Enabled = False
        openbuton.Enabled = False
        newbuton.Enabled = False
        editbuton.Enabled = False
        exitbuton.Enabled = False
        settingsbuton.Enabled = False
        policebutton.Enabled = False
        tablebutton.Enabled = False

        ' Menu items 1, 8 and 13 are the only ones switched off here. The last pass also switches
        ' on MenuItem9, 10, 4, 5 and 11, which this handler never turns off.
        MenuItem1.Enabled = False
        MenuItem8.Enabled = False
        MenuItem13.Enabled = False

        ' The frame-navigation controls are disabled too, so the displayed frame cannot be changed
        ' while PictureBox1 and ImagePrincipale are being overwritten by the download.
        echange.Enabled = False
        ascenseur.Enabled = False
        ascensup.Enabled = False
        ascensdown.Enabled = False

        ' The drawing tools are hidden rather than disabled, and nothing in this handler makes
        ' them visible again.
        editsave.Visible = False
        editerase1.Visible = False
        editfilling1.Visible = False
        editblack1.Visible = False
        editwhite1.Visible = False
        editpencil1.Visible = False
        editline1.Visible = False
        editemptyrectangle1.Visible = False
        editfullrectangle1.Visible = False
        editemptycircle1.Visible = False
        editfullcircle1.Visible = False


        ' InputBox gives an empty string both when the user leaves the box blank and when Cancel
        ' is pressed. Either case takes the Else branch at the end, which reopens the current
        ' folder instead of creating one.
        Dim choix = InputBox("Veuillez saisir le nom du dossier à créer SVP", "", "", -1, -1)
        If choix <> "" Then

            'CREATION DU REPERTOIRE
            Dim m As New Menu_General
            Dim F As New remplacerrepertoire2
            ' An exception from the check or the creation is reported, the controls are turned
            ' back on and the handler ends.
            Try
                ' The typed name is appended as it stands to the fixed base folder. Whether that
                ' folder exists decides between passing control to F and creating the folder and
                ' downloading.
                Dim exists As Boolean = System.IO.Directory.Exists("C:\Program Files\MELBENOR\RVConfigurator\" & choix & "\")
                If exists = True Then
                    MsgBox("C:\Program Files\MELBENOR\RVConfigurator\" & choix & "\ Existe Déjà")
                    ' F receives the clashing path and the folder currently open. This form is
                    ' hidden with all its controls still disabled, and no frame is requested from
                    ' the display.
                    Dim w As String = "C:\Program Files\MELBENOR\RVConfigurator\" & choix
                    F.Visible = True
                    F.nomconfig2.Text = w
                    F.nomconfig3.Text = chemindossier.Text
                    ImagePrincipale.Image = Nothing
                    PictureBox1.Image = Nothing
                    Me.Visible = False
                    Exit Sub
                Else

                    ' CreateDirectory also creates any missing parent folders. The message after
                    ' it is modal, so the frame loop starts only once the user dismisses it.
                    System.IO.Directory.CreateDirectory("C:\Program Files\MELBENOR\RVConfigurator\" & choix)
                    MsgBox("Veuillez patienter pendant la création du dossier SVP")
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
                ' This re-enabling list mirrors the one at the top, except that importimage is set
                ' once and the edit tools stay hidden.
                downloadbuton.Enabled = True
                downloadbutontot.Enabled = True
                uploadbuton.Enabled = True
                uploadbutontot.Enabled = True
                importimage.Enabled = True
                openbuton.Enabled = True
                newbuton.Enabled = True
                editbuton.Enabled = True
                exitbuton.Enabled = True
                settingsbuton.Enabled = True
                policebutton.Enabled = True
                tablebutton.Enabled = True
                MenuItem1.Enabled = True
                MenuItem8.Enabled = True
                MenuItem13.Enabled = True
                echange.Enabled = True
                ascenseur.Enabled = True
                ascensup.Enabled = True
                ascensdown.Enabled = True
                Exit Sub
            End Try

            ' Each pass is self-contained: reset the temporary files, open the port, read eight
            ' bands, disconnect, draw and save. A pass shares nothing with the previous one except
            ' the form's picture boxes and PortSelectionné.
            For j = 1 To 32
                'CONTOURNEMENT DES IMAGES NON COMPLETES
                If j = 20 Then
                    j = j + 1
                End If
                If j = 42 Then
                    j = j + 1
                End If
                If j = 43 Then
                    j = j + 1
                End If
                If j = 49 Then
                    j = j + 1
                End If
                If j = 50 Then
                    j = j + 1
                End If
                If j = 52 Then
                    j = j + 1
                End If
                If j = 53 Then
                    j = j + 1
                End If
                If j = 54 Then
                    j = j + 1
                End If
                If j = 55 Then
                    j = j + 1
                End If
                If j = 57 Then
                    j = j + 1
                End If
                If j = 58 Then
                    j = j + 1
                End If
                If j = 59 Then
                    j = j + 1
                End If
                If j = 60 Then
                    j = j + 1
                End If
                If j = 61 Then
                    j = j + 1
                End If
                If j = 62 Then
                    j = j + 1
                End If
                If j = 63 Then
                    j = j + 1
                End If
                If j = 64 Then
                    j = j + 1
                End If
                If j = 65 Then
                    j = j + 1
                End If
                If j = 66 Then
                    j = j + 1
                End If
                If j = 67 Then
                    j = j + 1
                End If
                If j = 68 Then
                    j = j + 1
                End If
                If j = 69 Then
                    j = j + 1
                End If

                ' There are eight fixed temporary files, one per band. tableaurecup1 holds rows 0
                ' to 7 of the frame and tableaurecup8 holds rows 56 to 63. They are shared by all
                ' passes and by every run of this handler.
                Dim fichierenregistrementdecodeurhex As String 'décodeur amplitude
                fichierenregistrementdecodeurhex = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup1.bin"
                Dim fichierenregistrementdecodeurhex2 As String 'décodeur amplitude
                fichierenregistrementdecodeurhex2 = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup2.bin"
                Dim fichierenregistrementdecodeurhex3 As String 'décodeur amplitude
                fichierenregistrementdecodeurhex3 = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup3.bin"
                Dim fichierenregistrementdecodeurhex4 As String 'décodeur amplitude
                fichierenregistrementdecodeurhex4 = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup4.bin"
                Dim fichierenregistrementdecodeurhex5 As String 'décodeur amplitude
                fichierenregistrementdecodeurhex5 = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup5.bin"
                Dim fichierenregistrementdecodeurhex6 As String 'décodeur amplitude
                fichierenregistrementdecodeurhex6 = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup6.bin"
                Dim fichierenregistrementdecodeurhex7 As String 'décodeur amplitude
                fichierenregistrementdecodeurhex7 = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup7.bin"
                Dim fichierenregistrementdecodeurhex8 As String 'décodeur amplitude
                fichierenregistrementdecodeurhex8 = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup8.bin"


                ' The writers below open these files in append mode, and the drawing code reads
                ' only the first line. A file left from an earlier frame would therefore be drawn
                ' instead of the new data. File.Delete raises no error when the file is already
                ' gone.
                System.IO.File.Delete(fichierenregistrementdecodeurhex)
                System.IO.File.Delete(fichierenregistrementdecodeurhex2)
                System.IO.File.Delete(fichierenregistrementdecodeurhex3)
                System.IO.File.Delete(fichierenregistrementdecodeurhex4)
                System.IO.File.Delete(fichierenregistrementdecodeurhex5)
                System.IO.File.Delete(fichierenregistrementdecodeurhex6)
                System.IO.File.Delete(fichierenregistrementdecodeurhex7)
                System.IO.File.Delete(fichierenregistrementdecodeurhex8)

                Dim fichierenregistrementimage As String
                ' For j = 5 and a folder named "abc", the small image goes to "...\abc\5.bmp" and
                ' the enlarged one to "...\abc\5+.bmp".
                fichierenregistrementimage = "C:\Program Files\MELBENOR\RVConfigurator\" & choix & "\" & j & ".bmp"
                Dim fichierenregistrementimage2 As String
                fichierenregistrementimage2 = "C:\Program Files\MELBENOR\RVConfigurator\" & choix & "\" & j & "+.bmp"
                Dim fichierenregistrementimage3 As String
                fichierenregistrementimage3 = "C:\Program Files\MELBENOR\RVConfigurator\" & choix & "\0.bmp"

                Dim Path As String = System.IO.Directory.GetCurrentDirectory
                Dim max As Integer

                Dim tableau(128) As String
                Dim valeur As Object

                Dim trameamplitude As String

                Dim mesur As Integer
                Dim mesuraff As Integer

                Dim c As Integer
                Dim reponse As String
                Dim portstring As String

                ' Only the texts COM1 to COM4 are mapped. Any other text leaves PortSelectionné at
                ' whatever value it already held.
                If port.Text = "COM1" Then
                    PortSelectionné = 1
                ElseIf port.Text = "COM2" Then
                    PortSelectionné = 2
                ElseIf port.Text = "COM3" Then
                    PortSelectionné = 3
                ElseIf port.Text = "COM4" Then
                    PortSelectionné = 4
                End If


                ' The port is configured at 38400 baud, no parity, 8 data bits and 1 stop bit. It
                ' is opened and closed again within every pass, so each frame uses its own connect
                ' and disconnect exchange.
                MSComm1.CommPort = PortSelectionné
                MSComm1.Settings = "38400,N,8,1"

                ' Any exception in the exchange goes to the Catch at its end. That Catch closes
                ' the port and then lets the loop continue with the next frame instead of leaving
                ' it.
                Try
                    'ouverture port communication
                    MSComm1.PortOpen = True
                    ' The session opens with a bare "connect". The display is expected to echo it
                    ' followed by a carriage return.
                    MSComm1.Output = "connect"
                    Dim reponse1 As Object = ""
                    Dim reponse2 As Object
                    Dim debut, fin
                    Dim tempoms As Integer
                    debut = Now()
                    tempoms = 0
                    ' The wait loop appends whatever Input returns until a carriage return
                    ' appears, or until more than 10 whole seconds have passed since debut.
                    ' reponse1 starts as "", so += concatenates text, and InStr stays 0 until the
                    ' CR arrives.
                    While InStr(reponse1, Chr(13)) = 0 And tempoms <= 10

                        System.Windows.Forms.Application.DoEvents()
                        tempoms = DateDiff(DateInterval.Second, debut, Now)
                        reponse1 += MSComm1.Input()
                    End While

                    ' A timeout drains any bytes still buffered so the port closes empty, closes
                    ' it and re-enables the controls. Exit For then leaves the frame loop, but
                    ' execution carries on after Next, so the completion message, ini copy and
                    ' default images still follow.
                    If tempoms > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude = trameamplitude + MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False

                        downloadbuton.Enabled = True
                        downloadbutontot.Enabled = True
                        uploadbuton.Enabled = True
                        uploadbutontot.Enabled = True
                        importimage.Enabled = True

                        openbuton.Enabled = True
                        newbuton.Enabled = True
                        editbuton.Enabled = True
                        exitbuton.Enabled = True
                        settingsbuton.Enabled = True

                        MenuItem1.Enabled = True
                        MenuItem8.Enabled = True
                        MenuItem13.Enabled = True

                        echange.Enabled = True
                        ascenseur.Enabled = True
                        ascensup.Enabled = True
                        ascensdown.Enabled = True

                        Exit For
                    End If



                    ' The connect echo must match exactly: "connect" plus a carriage return.
                    ' Otherwise no table is requested and the loop ends, as on a wrong r00 echo.
                    If reponse1 = "connect" & Chr(13) Then
                        'lecture de la table des pression

                        If j < 10 Then
                            ' The request is "trame__", the frame number padded to two digits,
                            ' then "r00". For j = 7 it is "trame__07r00", and for j = 21 it is
                            ' "trame__21r00". Either way the text is 12 characters long.
                            MSComm1.Output = "trame__0" & j & "r00"
                        Else
                            MSComm1.Output = "trame__" & j & "r00"
                        End If

                        reponse2 = ""
                        tempoms = 0
                        debut = Now()

                        ' This is the same CR-or-timeout wait as for the connect reply, restarted
                        ' from zero with a new debut.
                        While InStr(reponse2, Chr(13)) = 0 And tempoms <= 10
                            System.Windows.Forms.Application.DoEvents()
                            tempoms = DateDiff(DateInterval.Second, debut, Now)
                            reponse2 += MSComm1.Input()
                        End While
                        ' This and the later timeouts close the port and leave the loop without
                        ' re-enabling controls. The form is hidden once the loop ends in any case.
                        If tempoms > 10 Then
                            MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                            Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                                trameamplitude += MSComm1.Input
                            Loop
                            MSComm1.PortOpen = False
                            Exit For
                        End If

                        ' Both the padded and unpadded echo are accepted. For j = 7, either
                        ' "trame__7r00" or "trame__07r00" followed by CR passes. For j = 10 and
                        ' above, only the unpadded form can match what was sent.
                        If reponse2 = "trame__" & j & "r00" & Chr(13) Or reponse2 = "trame__0" & j & "r00" & Chr(13) Then
                            ' RVProc.Attente is called with 100 between the accepted echo and the
                            ' first band request.
                            RVProc.Attente(100)
                            If j < 10 Then
                                ' Band requests replace "00" with the band number and a zero. For
                                ' j = 7, band 1 is "trame__07r10" and band 3 later is
                                ' "trame__07r30".
                                MSComm1.Output = "trame__0" & j & "r" & 1 & "0"
                            Else
                                MSComm1.Output = "trame__" & j & "r" & 1 & "0"
                            End If

                            Dim reponse3 As Object = ""
                            tempoms = 0
                            debut = Now()
                            While InStr(reponse3, Chr(13)) = 0 And tempoms <= 10
                                System.Windows.Forms.Application.DoEvents()
                                tempoms = DateDiff(DateInterval.Second, debut, Now)
                                reponse3 += MSComm1.Input()
                            End While
                            If tempoms > 10 Then
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                                    trameamplitude += MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If
                            ' The reply starts with the 12-character request text. Mid therefore
                            ' skips it and keeps the next 256 characters: two hex digits for each
                            ' of the 128 columns. A shorter reply simply yields fewer characters.
                            valeur = Mid(reponse3, 13, 256)

                            Dim tracedanscsv As StreamWriter
                            ' The writer is opened in append mode and closed at once. Because the
                            ' file was deleted at the start of the pass, it ends up holding
                            ' exactly one line for this frame.
                            tracedanscsv = New StreamWriter(fichierenregistrementdecodeurhex, True)
                            tracedanscsv.Write(valeur)
                            tracedanscsv.WriteLine()
                            tracedanscsv.Close()

                        Else
                            ' A wrong r00 echo drains and closes the port and leaves the loop. No
                            ' band of this frame is written, so the frame is neither drawn nor
                            ' saved.
                            MsgBox("problème de communication")
                            Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                                trameamplitude += MSComm1.Input
                            Loop
                            MSComm1.PortOpen = False
                            Exit For
                        End If
                    Else
                        MsgBox("problème de communication")
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False
                        Exit For
                    End If
                    'lecture de la table des pression

                    If j < 10 Then
                        ' Bands 2 to 8 are requested with no echo check. Only a timeout stops
                        ' them, and whatever arrives is cut at character 13 and stored.
                        MSComm1.Output = "trame__0" & j & "r" & 2 & "0"
                    Else
                        MSComm1.Output = "trame__" & j & "r" & 2 & "0"
                    End If


                    reponse2 = ""
                    tempoms = 0
                    debut = Now()

                    While InStr(reponse2, Chr(13)) = 0 And tempoms <= 10
                        System.Windows.Forms.Application.DoEvents()
                        tempoms = DateDiff(DateInterval.Second, debut, Now)
                        reponse2 += MSComm1.Input()
                    End While
                    If tempoms > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False
                        Exit For
                    End If


                    ' This is the same 12-character skip and 256-character slice as for band 1,
                    ' stored as the single line of tableaurecup2.
                    valeur = Mid(reponse2, 13, 256)

                    Dim tracedanscsv1 As StreamWriter
                    tracedanscsv1 = New StreamWriter(fichierenregistrementdecodeurhex2, True)
                    tracedanscsv1.Write(valeur)
                    tracedanscsv1.WriteLine()
                    tracedanscsv1.Close()


                    If j < 10 Then
                        MSComm1.Output = "trame__0" & j & "r" & 3 & "0"
                    Else
                        MSComm1.Output = "trame__" & j & "r" & 3 & "0"
                    End If


                    reponse2 = ""
                    tempoms = 0
                    debut = Now()

                    While InStr(reponse2, Chr(13)) = 0 And tempoms <= 10
                        System.Windows.Forms.Application.DoEvents()
                        tempoms = DateDiff(DateInterval.Second, debut, Now)
                        reponse2 += MSComm1.Input()
                    End While
                    If tempoms > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False
                        Exit For
                    End If

                    ' Band 3 lands in tableaurecup3 and later fills rows 16 to 23.
                    valeur = Mid(reponse2, 13, 256)

                    Dim tracedanscsv2 As StreamWriter
                    tracedanscsv2 = New StreamWriter(fichierenregistrementdecodeurhex3, True)
                    tracedanscsv2.Write(valeur)
                    tracedanscsv2.WriteLine()
                    tracedanscsv2.Close()

                    If j < 10 Then
                        MSComm1.Output = "trame__0" & j & "r" & 4 & "0"
                    Else
                        MSComm1.Output = "trame__" & j & "r" & 4 & "0"
                    End If

                    reponse2 = ""
                    tempoms = 0
                    debut = Now()

                    While InStr(reponse2, Chr(13)) = 0 And tempoms <= 10
                        System.Windows.Forms.Application.DoEvents()
                        tempoms = DateDiff(DateInterval.Second, debut, Now)
                        reponse2 += MSComm1.Input()
                    End While
                    If tempoms > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False
                        Exit For
                    End If

                    ' Band 4 lands in tableaurecup4 and later fills rows 24 to 31.
                    valeur = Mid(reponse2, 13, 256)

                    Dim tracedanscsv3 As StreamWriter
                    tracedanscsv3 = New StreamWriter(fichierenregistrementdecodeurhex4, True)
                    tracedanscsv3.Write(valeur)
                    tracedanscsv3.WriteLine()
                    tracedanscsv3.Close()

                    If j < 10 Then
                        MSComm1.Output = "trame__0" & j & "r" & 5 & "0"
                    Else
                        MSComm1.Output = "trame__" & j & "r" & 5 & "0"
                    End If


                    reponse2 = ""
                    tempoms = 0
                    debut = Now()

                    While InStr(reponse2, Chr(13)) = 0 And tempoms <= 10
                        System.Windows.Forms.Application.DoEvents()
                        tempoms = DateDiff(DateInterval.Second, debut, Now)
                        reponse2 += MSComm1.Input()
                    End While
                    If tempoms > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False
                        Exit For
                    End If

                    ' Band 5 lands in tableaurecup5 and later fills rows 32 to 39.
                    valeur = Mid(reponse2, 13, 256)

                    Dim tracedanscsv4 As StreamWriter
                    tracedanscsv4 = New StreamWriter(fichierenregistrementdecodeurhex5, True)
                    tracedanscsv4.Write(valeur)
                    tracedanscsv4.WriteLine()
                    tracedanscsv4.Close()

                    If j < 10 Then
                        MSComm1.Output = "trame__0" & j & "r" & 6 & "0"
                    Else
                        MSComm1.Output = "trame__" & j & "r" & 6 & "0"
                    End If

                    reponse2 = ""
                    tempoms = 0
                    debut = Now()

                    While InStr(reponse2, Chr(13)) = 0 And tempoms <= 10
                        System.Windows.Forms.Application.DoEvents()
                        tempoms = DateDiff(DateInterval.Second, debut, Now)
                        reponse2 += MSComm1.Input()
                    End While
                    If tempoms > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False
                        Exit For
                    End If

                    ' Band 6 lands in tableaurecup6 and later fills rows 40 to 47.
                    valeur = Mid(reponse2, 13, 256)

                    Dim tracedanscsv5 As StreamWriter
                    tracedanscsv5 = New StreamWriter(fichierenregistrementdecodeurhex6, True)
                    tracedanscsv5.Write(valeur)
                    tracedanscsv5.WriteLine()
                    tracedanscsv5.Close()

                    If j < 10 Then
                        MSComm1.Output = "trame__0" & j & "r" & 7 & "0"
                    Else
                        MSComm1.Output = "trame__" & j & "r" & 7 & "0"
                    End If


                    reponse2 = ""
                    tempoms = 0
                    debut = Now()

                    While InStr(reponse2, Chr(13)) = 0 And tempoms <= 10
                        System.Windows.Forms.Application.DoEvents()
                        tempoms = DateDiff(DateInterval.Second, debut, Now)
                        reponse2 += MSComm1.Input()
                    End While
                    If tempoms > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False
                        Exit For
                    End If

                    ' Band 7 lands in tableaurecup7 and later fills rows 48 to 55.
                    valeur = Mid(reponse2, 13, 256)

                    Dim tracedanscsv6 As StreamWriter
                    tracedanscsv6 = New StreamWriter(fichierenregistrementdecodeurhex7, True)
                    tracedanscsv6.Write(valeur)
                    tracedanscsv6.WriteLine()
                    tracedanscsv6.Close()

                    If j < 10 Then
                        MSComm1.Output = "trame__0" & j & "r" & 8 & "0"
                    Else
                        MSComm1.Output = "trame__" & j & "r" & 8 & "0"
                    End If

                    reponse2 = ""
                    tempoms = 0
                    debut = Now()

                    While InStr(reponse2, Chr(13)) = 0 And tempoms <= 10
                        System.Windows.Forms.Application.DoEvents()
                        tempoms = DateDiff(DateInterval.Second, debut, Now)
                        reponse2 += MSComm1.Input()
                    End While
                    If tempoms > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False
                        Exit For
                    End If

                    ' Band 8 lands in tableaurecup8 and later fills rows 56 to 63.
                    valeur = Mid(reponse2, 13, 256)

                    Dim tracedanscsv7 As StreamWriter
                    tracedanscsv7 = New StreamWriter(fichierenregistrementdecodeurhex8, True)
                    tracedanscsv7.Write(valeur)
                    tracedanscsv7.WriteLine()
                    tracedanscsv7.Close()


                    ' "disconn" ends the session. Its echo is waited for in the same way as the
                    ' connect reply.
                    MSComm1.Output = "disconn"

                    reponse1 = ""
                    tempoms = 0
                    debut = Now()

                    While InStr(reponse1, Chr(13)) = 0 And tempoms <= 10
                        System.Windows.Forms.Application.DoEvents()
                        tempoms = DateDiff(DateInterval.Second, debut, Now)
                        reponse1 += MSComm1.Input()
                    End While

                    If tempoms > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False
                        Exit For
                    End If

                    ' Both branches close the port. A wrong disconnect echo only shows a message,
                    ' and the pass still goes on to draw and save this frame.
                    If reponse1 = "disconn" & Chr(13) Then
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MSComm1.PortOpen = False
                    Else
                        MSComm1.PortOpen = False
                        Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                            trameamplitude += MSComm1.Input
                        Loop
                        MsgBox("Problème de déconnexion")
                    End If
                Catch ex As Exception
                    ' The buffer is drained into reponse before closing. The port is closed only
                    ' if it is open, because the exception may have come from opening it.
                    Do While MSComm1.InBufferCount() <> 0 ' Loop until all data is received.
                        reponse += MSComm1.Input
                    Loop
                    If MSComm1.PortOpen Then MSComm1.PortOpen = False
                    ' After this message the loop continues. When the port cannot be opened, the
                    ' message therefore appears once for every remaining frame.
                    MsgBox("Veuillez vérifier que le port sélectionné est disponible")

                End Try


                'affichage detail image
                Dim bmptest As New Bitmap(128, 64, PixelFormat.Format32bppArgb)


                ' The drawing starts from a 128x64 ARGB bitmap that begins fully transparent. Each
                ' band file present paints its 8 rows, and a band with no file stays transparent.
                If System.IO.File.Exists(fichierenregistrementdecodeurhex) = True Then

                    Dim a As Integer
                    ' a is the pixel column. It starts at -1 so that the first increment gives
                    ' column 0.
                    a = -1 'cordonnéex


                    Dim position As Integer


                    Dim b As Integer
                    position = 1
                    Do
                        a = a + 1
                        Dim reader As StreamReader
                        ' The file is reopened for every column and only its first line is read.
                        ' That line is the single one written this pass.
                        reader = New StreamReader(fichierenregistrementdecodeurhex, True)
                        Dim ligne As String
                        ' position steps 1, 3, 5, and so on, so each column reads the next two hex
                        ' characters of the line.
                        ligne = Mid(reader.ReadLine(), position, 2)


                        Dim valeur1 As String
                        ' The converted value is held in a String. The And below converts it back
                        ' to a number for the bit test.
                        valeur1 = RVProc.HexStrToInt(ligne)


                        Dim tableaudigit000(8) As Integer
                        Dim i As Integer
                        For i = 0 To 7


                            mesur = i
                            ' mesuraff is the mask for bit i: 1, 2, 4 and so on up to 128.
                            mesuraff = 2 ^ i

                            Dim b1 As Boolean
                            ' And keeps only bit i, and any non-zero result becomes True. For a
                            ' value of 165 (binary 10100101), bits 0, 2, 5 and 7 are set, so rows
                            ' 0, 2, 5 and 7 of the column turn black.
                            b1 = valeur1 And mesuraff

                            If b1 = True Then
                                tableaudigit000(i + 1) = 1
                                ' Bit i goes to row i, so the lowest bit of each byte is the top
                                ' row of its band.
                                bmptest.SetPixel(a, mesur, Color.Black)
                            Else
                                tableaudigit000(i + 1) = 0
                                bmptest.SetPixel(a, mesur, Color.White)
                            End If
                            ' The first Close ends the reader, which is no longer needed once
                            ' ReadLine has run. The remaining seven calls in the loop do nothing.
                            reader.Close()
                        Next
                        ' The last column reads position 255 as column 127. The step to 257 then
                        ' ends the loop, giving exactly the 128 columns the bitmap is wide.
                        position = position + 2
                    Loop Until position > 255
                    PictureBox1.Image = bmptest
                End If


                ' Band 2 uses the same column walk and bit test, offset by 8 rows (fq + 8). Bit 0
                ' goes to row 8 and bit 7 to row 15.
                If System.IO.File.Exists(fichierenregistrementdecodeurhex2) = True Then

                    Dim i As Integer
                    i = -1 'position dans le fichiertablerangs

                    Dim b As Integer
                    Dim position1 As Integer
                    position1 = 1

                    Do

                        i = i + 1
                        Dim reader1 As StreamReader
                        reader1 = New StreamReader(fichierenregistrementdecodeurhex2, True)
                        Dim lignerangs01 As String
                        lignerangs01 = Mid(reader1.ReadLine(), position1, 2)

                        Dim rangs001 As String
                        rangs001 = RVProc.HexStrToInt(lignerangs01)

                        Dim tableaurangs001(8) As Integer
                        Dim fq As Integer


                        For fq = 0 To 7
                            Dim rangs As Integer
                            rangs = fq + 8

                            Dim mesuraff2 As Integer
                            mesuraff2 = 2 ^ fq

                            Dim qf4 As Boolean
                            qf4 = rangs001 And mesuraff2
                            If qf4 = True Then
                                tableaurangs001(fq + 1) = 1
                                bmptest.SetPixel(i, rangs, Color.Black)

                            Else
                                tableaurangs001(fq + 1) = 0
                                bmptest.SetPixel(i, rangs, Color.White)

                            End If
                            reader1.Close()

                        Next
                        position1 = position1 + 2
                    Loop Until position1 > 255

                    ' PictureBox1 holds a reference to bmptest, not a copy. Rows drawn by later
                    ' tables, including table 8, which sets no image itself, are therefore in the
                    ' file saved at the end of the pass. That save needs one of tables 1 to 7 to
                    ' have set PictureBox1.Image in this pass.
                    PictureBox1.Image = bmptest

                End If

                ' Band 3 is offset by 16 rows. For example, bit 3 of column m2 sets pixel (m2,
                ' 19).
                If System.IO.File.Exists(fichierenregistrementdecodeurhex3) = True Then

                    Dim m2 As Integer
                    m2 = -1 'position dans le fichiertabletot

                    Dim r As Integer
                    Dim position2 As Integer
                    position2 = 1
                    Do

                        m2 = m2 + 1
                        Dim reader2 As StreamReader
                        reader2 = New StreamReader(fichierenregistrementdecodeurhex3, True)
                        Dim lignetot1 As String
                        lignetot1 = Mid(reader2.ReadLine(), position2, 2)

                        Dim tot1 As String
                        tot1 = RVProc.HexStrToInt(lignetot1)

                        Dim tableautot(8) As Integer
                        Dim x As Integer


                        For x = 0 To 7
                            Dim tot As Integer
                            tot = x + 16

                            Dim mesuraff3 As Integer
                            mesuraff3 = 2 ^ x

                            Dim qf6 As Boolean
                            qf6 = tot1 And mesuraff3
                            If qf6 = True Then
                                tableautot(x + 1) = 1
                                bmptest.SetPixel(m2, tot, Color.Black)
                            Else
                                tableautot(x + 1) = 0
                                bmptest.SetPixel(m2, tot, Color.White)
                            End If
                            reader2.Close()
                        Next
                        position2 = position2 + 2
                    Loop Until position2 > 255
                    PictureBox1.Image = bmptest
                End If

                ' Band 4 covers rows 24 to 31, with row = o + 24.
                If System.IO.File.Exists(fichierenregistrementdecodeurhex4) = True Then

                    Dim y As Integer
                    y = -1 'position dans le fichier tableau 
                    Dim position3 As Integer
                    position3 = 1
                    Dim i6 As Integer
                    Do

                        y = y + 1
                        Dim reader3 As StreamReader
                        reader3 = New StreamReader(fichierenregistrementdecodeurhex4, True)
                        Dim lignepression As String
                        lignepression = Mid(reader3.ReadLine(), position3, 2)

                        Dim pression As String
                        pression = RVProc.HexStrToInt(lignepression)

                        Dim tableaupression(8) As Integer
                        Dim o As Integer


                        For o = 0 To 7
                            Dim pression1 As Integer
                            pression1 = o + 24

                            Dim mesuraff3 As Integer
                            mesuraff3 = 2 ^ o

                            Dim dde As Boolean
                            dde = pression And mesuraff3
                            If dde = True Then
                                tableaupression(o + 1) = 1
                                bmptest.SetPixel(y, pression1, Color.Black)
                            Else
                                tableaupression(o + 1) = 0
                                bmptest.SetPixel(y, pression1, Color.White)
                            End If
                            reader3.Close()
                        Next
                        position3 = position3 + 2
                    Loop Until position3 > 255
                    PictureBox1.Image = bmptest

                End If


                ' Band 5 covers rows 32 to 39, with row = h + 32.
                If System.IO.File.Exists(fichierenregistrementdecodeurhex5) = True Then

                    Dim e1 As Integer
                    e1 = -1 'position dans le fichier vitesse


                    Dim f1 As Integer
                    Dim position4 As Integer
                    position4 = 1
                    Do

                        e1 = e1 + 1
                        Dim reader4 As StreamReader
                        reader4 = New StreamReader(fichierenregistrementdecodeurhex5, True)
                        Dim lignevitessetableau As String
                        lignevitessetableau = Mid(reader4.ReadLine(), position4, 2)

                        Dim vitessetableau As String
                        vitessetableau = RVProc.HexStrToInt(lignevitessetableau)

                        Dim tableauvitessetab(8) As Integer
                        Dim h As Integer

                        For h = 0 To 7
                            Dim vitessetableau1 As Integer
                            vitessetableau1 = h + 32

                            Dim mesuraff3 As Integer
                            mesuraff3 = 2 ^ h

                            Dim ghh As Boolean
                            ghh = vitessetableau And mesuraff3
                            If ghh = True Then
                                tableauvitessetab(h + 1) = 1
                                bmptest.SetPixel(e1, vitessetableau1, Color.Black)
                            Else
                                tableauvitessetab(h + 1) = 0
                                bmptest.SetPixel(e1, vitessetableau1, Color.White)
                            End If
                            reader4.Close()
                        Next
                        position4 = position4 + 2
                    Loop Until position4 > 255
                    PictureBox1.Image = bmptest
                End If

                ' Band 6 covers rows 40 to 47, with row = g + 40.
                If System.IO.File.Exists(fichierenregistrementdecodeurhex6) = True Then

                    Dim l As Integer
                    l = -1 'position dans le fichier vitesse


                    Dim k As Integer
                    Dim position5 As Integer
                    position5 = 1


                    Do

                        l = l + 1
                        Dim reader5 As StreamReader
                        reader5 = New StreamReader(fichierenregistrementdecodeurhex6, True)
                        Dim lignequalitécurve As String
                        lignequalitécurve = Mid(reader5.ReadLine(), position5, 2)

                        Dim qualitécurve As String
                        qualitécurve = RVProc.HexStrToInt(lignequalitécurve)


                        Dim tableauqualitétab(8) As Integer
                        Dim g As Integer

                        For g = 0 To 7

                            Dim qualitécurve1 As Integer
                            qualitécurve1 = g + 40


                            Dim mesuraff5 As Integer
                            mesuraff5 = 2 ^ g

                            Dim ghhf As Boolean
                            ghhf = qualitécurve And mesuraff5
                            If ghhf = True Then
                                tableauqualitétab(g + 1) = 1
                                bmptest.SetPixel(l, qualitécurve1, Color.Black)
                            Else
                                tableauqualitétab(g + 1) = 0
                                bmptest.SetPixel(l, qualitécurve1, Color.White)
                            End If
                            reader5.Close()
                        Next
                        position5 = position5 + 2
                    Loop Until position5 > 255
                    PictureBox1.Image = bmptest
                End If


                ' Band 7 covers rows 48 to 55, with row = m1 + 48.
                If System.IO.File.Exists(fichierenregistrementdecodeurhex7) = True Then

                    Dim n As Integer
                    n = -1 'position dans le fichier vitesse


                    Dim m9 As Integer
                    Dim position6 As Integer
                    position6 = 1

                    Do

                        n = n + 1
                        Dim reader6 As StreamReader
                        reader6 = New StreamReader(fichierenregistrementdecodeurhex7, True)
                        Dim lignefiltre As String
                        lignefiltre = Mid(reader6.ReadLine(), position6, 2)

                        Dim filtre As String
                        filtre = RVProc.HexStrToInt(lignefiltre)


                        Dim tableaufiltre(8) As Integer
                        Dim m1 As Integer

                        For m1 = 0 To 7

                            Dim filtre1 As Integer
                            filtre1 = m1 + 48

                            Dim mesuraff6 As Integer
                            mesuraff6 = 2 ^ m1

                            Dim ghhf9 As Boolean
                            ghhf9 = filtre And mesuraff6
                            If ghhf9 = True Then
                                tableaufiltre(m1 + 1) = 1
                                bmptest.SetPixel(n, filtre1, Color.Black)
                            Else
                                tableaufiltre(m1 + 1) = 0
                                bmptest.SetPixel(n, filtre1, Color.White)
                            End If

                            reader6.Close()
                        Next
                        position6 = position6 + 2

                    Loop Until position6 > 255
                    PictureBox1.Image = bmptest

                End If


                ' Band 8 covers rows 56 to 63, the bottom of the 64-row bitmap, with row = n2 +
                ' 56.
                If System.IO.File.Exists(fichierenregistrementdecodeurhex8) = True Then

                    Dim q As Integer
                    q = -1 'position dans le fichier vitesse


                    Dim n8 As Integer
                    Dim position7 As Integer
                    position7 = 1

                    Do

                        q = q + 1
                        Dim reader7 As StreamReader
                        reader7 = New StreamReader(fichierenregistrementdecodeurhex8, True)
                        Dim ligneBrodage As String
                        ligneBrodage = Mid(reader7.ReadLine(), position7, 2)

                        Dim Brodage As String
                        Brodage = RVProc.HexStrToInt(ligneBrodage)


                        Dim tableauBrodage(8) As Integer
                        Dim n2 As Integer

                        For n2 = 0 To 7

                            Dim Brodage1 As Integer
                            Brodage1 = n2 + 56

                            Dim mesuraff6 As Integer
                            mesuraff6 = 2 ^ n2

                            Dim ghhf9 As Boolean
                            ghhf9 = Brodage And mesuraff6
                            If ghhf9 = True Then
                                tableauBrodage(n2 + 1) = 1
                                bmptest.SetPixel(q, Brodage1, Color.Black)
                            Else
                                tableauBrodage(n2 + 1) = 0
                                bmptest.SetPixel(q, Brodage1, Color.White)
                            End If

                            reader7.Close()
                        Next
                        position7 = position7 + 2

                    Loop Until position7 > 255

                End If

                ' bmp2 is bmptest enlarged three times in each direction: 128 x 3 = 384 columns
                ' and 64 x 3 = 192 rows.
                Dim bmp2 As New Bitmap(384, 192)

                Dim cor As Integer
                Dim col As Integer
                Dim couleur As Color
                For cor = 0 To 127
                    For col = 0 To 63
                        couleur = bmptest.GetPixel(cor, col)
                        ' Only pure white counts as white, and alpha is ignored. Black pixels and
                        ' still-transparent pixels from missing bands, whose RGB is 0, both become
                        ' black in the copy.
                        If couleur.R = 255 And couleur.G = 255 And couleur.B = 255 Then
                            ' Source pixel (10, 5) becomes the 3x3 block covering x 30 to 32 and y
                            ' 15 to 17.
                            bmp2.SetPixel(3 * cor, 3 * col, Color.White)
                            bmp2.SetPixel(3 * cor + 1, 3 * col, Color.White)
                            bmp2.SetPixel(3 * cor + 2, 3 * col, Color.White)
                            bmp2.SetPixel(3 * cor, 3 * col + 1, Color.White)
                            bmp2.SetPixel(3 * cor + 1, 3 * col + 1, Color.White)
                            bmp2.SetPixel(3 * cor + 2, 3 * col + 1, Color.White)
                            bmp2.SetPixel(3 * cor, 3 * col + 2, Color.White)
                            bmp2.SetPixel(3 * cor + 1, 3 * col + 2, Color.White)
                            bmp2.SetPixel(3 * cor + 2, 3 * col + 2, Color.White)
                        Else
                            bmp2.SetPixel(3 * cor, 3 * col, Color.Black)
                            bmp2.SetPixel(3 * cor + 1, 3 * col, Color.Black)
                            bmp2.SetPixel(3 * cor + 2, 3 * col, Color.Black)
                            bmp2.SetPixel(3 * cor, 3 * col + 1, Color.Black)
                            bmp2.SetPixel(3 * cor + 1, 3 * col + 1, Color.Black)
                            bmp2.SetPixel(3 * cor + 2, 3 * col + 1, Color.Black)
                            bmp2.SetPixel(3 * cor, 3 * col + 2, Color.Black)
                            bmp2.SetPixel(3 * cor + 1, 3 * col + 2, Color.Black)
                            bmp2.SetPixel(3 * cor + 2, 3 * col + 2, Color.Black)
                        End If

                    Next
                Next


                ImagePrincipale.Image = Nothing
                ' ImagePrincipale shows the enlarged copy, while PictureBox1 still refers to
                ' bmptest at its original size.
                ImagePrincipale.Image = bmp2
                ' The small image is saved to "j.bmp" and the enlarged one to "j+.bmp". A later
                ' pass that also writes these files replaces them.
                PictureBox1.Image.Save(fichierenregistrementimage)
                ImagePrincipale.Image.Save(fichierenregistrementimage2)



                ' These controls are turned back on at the end of the last pass only.
                If j = 32 Then
                ' This is the full re-enabling list. It adds policebutton, tablebutton and the
                ' five extra menu items that the timeout path leaves out.
                downloadbuton.Enabled = True
                downloadbutontot.Enabled = True
                uploadbuton.Enabled = True
                uploadbutontot.Enabled = True
                importimage.Enabled = True

                openbuton.Enabled = True
                newbuton.Enabled = True
                editbuton.Enabled = True
                exitbuton.Enabled = True
                settingsbuton.Enabled = True
                policebutton.Enabled = True
                tablebutton.Enabled = True


                MenuItem1.Enabled = True
                MenuItem8.Enabled = True
                MenuItem13.Enabled = True
                MenuItem9.Enabled = True
                MenuItem10.Enabled = True
                MenuItem4.Enabled = True
                MenuItem5.Enabled = True
                MenuItem11.Enabled = True


                echange.Enabled = True
                ascenseur.Enabled = True
                ascensup.Enabled = True
                ascensdown.Enabled = True
                End If


            Next

            ' The loop ends either after frame 32 or through an Exit For. In both cases the
            ' completion steps below run, this form is hidden, and the blank form m takes over.
            MsgBox("Dossier de configuration créé")
            Me.Visible = False
            m.Visible = True


            Dim chemin As String
            chemin = "C:\Program Files\MELBENOR\RVConfigurator\" & choix & "\RVConfigurator.ini"
            ' File.Copy without the overwrite flag raises an error if the target already exists.
            ' Here the folder was created by this handler, so the ini normally is not there yet.
            System.IO.File.Copy("C:\Program Files\MELBENOR\RVConfigurator\RVConfigurator.ini", chemin)

            ' 0.bmp always comes from the New folder, because no pass writes it. Frame 1's images
            ' are copied from New only when pass 1 produced none, for example when the very first
            ' connect timed out.
            System.IO.File.Copy("C:\Program Files\MELBENOR\RVConfigurator\New\0.bmp", "C:\Program Files\MELBENOR\RVConfigurator\" & choix & "\0.bmp")
            If System.IO.File.Exists("C:\Program Files\MELBENOR\RVConfigurator\" & choix & "\1.bmp") = False Then
                System.IO.File.Copy("C:\Program Files\MELBENOR\RVConfigurator\New\1.bmp", "C:\Program Files\MELBENOR\RVConfigurator\" & choix & "\1.bmp")
                System.IO.File.Copy("C:\Program Files\MELBENOR\RVConfigurator\New\1+.bmp", "C:\Program Files\MELBENOR\RVConfigurator\" & choix & "\1+.bmp")
            End If

            MsgBox("Traitement terminé")

        Else
            ' No folder is created on this branch. A new Menu_General is prepared to show frame 1
            ' of the folder currently open, and it replaces this form.
            MsgBox("Veuillez saisir un Nom de Configuration SVP !")
            Dim m As New Menu_General
            Dim fpossageima1 As String
            Dim fpossageima2 As String
            Dim fpossageima3 As String
            ' These paths are built from the current folder, and the new form will show them.
            fpossageima1 = chemindossier.Text + "\1.bmp"
            fpossageima2 = chemindossier.Text + "\1+.bmp"
            fpossageima3 = chemindossier.Text + "\0.bmp"


            ' The controls are enabled on the new form m. This form's controls remain disabled,
            ' but it is hidden a few steps later.
            m.ascensdown.Enabled = True
            m.ascensup.Enabled = True
            m.ascenseur.Enabled = True
            m.newbuton.Enabled = True
            m.editbuton.Enabled = True
            m.downloadbuton.Enabled = True
            m.downloadbutontot.Enabled = True
            m.uploadbuton.Enabled = True
            m.uploadbutontot.Enabled = True
            m.importimage.Enabled = True
            m.settingsbuton.Enabled = True


            ' Frame 1 is shown only when both its small and enlarged files exist. Otherwise 0.bmp
            ' is loaded into both boxes.
            If System.IO.File.Exists(fpossageima1) = True AndAlso System.IO.File.Exists(fpossageima2) = True Then
                m.chemindossier.Text = chemindossier.Text
                m.ImagePrincipale.Image = Nothing
                m.PictureBox1.Image = Nothing
                ' Bitmap.FromFile keeps the file open until the image is disposed, so these files
                ' stay locked while m shows them.
                m.ImagePrincipale.Image = System.Drawing.Bitmap.FromFile(fpossageima2)
                m.PictureBox1.Image = System.Drawing.Bitmap.FromFile(fpossageima1)
                m.CheckBox1.Checked = False
                m.Etage.Text = "Image 01"
            Else
                m.chemindossier.Text = chemindossier.Text
                m.ImagePrincipale.Image = Nothing
                m.PictureBox1.Image = Nothing
                ' Bitmap.FromFile raises an error when 0.bmp is missing from the current folder.
                m.ImagePrincipale.Image = System.Drawing.Bitmap.FromFile(fpossageima3)
                m.PictureBox1.Image = System.Drawing.Bitmap.FromFile(fpossageima3)
                m.CheckBox1.Checked = False
                m.Etage.Text = "Image 01"


            End If
            ' This form is hidden and m is shown, with its frame label set to the first image.
            Me.Visible = False
            m.Visible = True
            m.Etage.Text = "Image 01"
        End If

    End Sub


End Class
