' Reads one stored image back from the LCD display over a serial port and shows it on the form.
' The handler disables the form's controls, opens the port and performs a connect handshake. It
' then requests eight 8-row bands of the selected image one at a time, appending the data part of
' each reply as a line of hex text to that band's buffer file. After the exchange, whether it
' finished or not, each buffer file that exists is decoded into its strip of a 128 by 64
' monochrome bitmap. That bitmap is enlarged three times into a 384 by 192 image for either the
' text box or the main picture box, and the controls are re-enabled, except when the first
' handshake times out, which re-enables them and leaves early.
Imports System.IO
Imports CommBase
Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Everything runs on the UI thread. Each wait for a reply polls the port in a loop that calls
    ''' Application.DoEvents, so other form events can still fire during a transfer. That is why the
    ''' controls are disabled before the first command is sent.
    ''' </summary>
    Private Sub uploadbuton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uploadbuton.Click

        Dim Monochrome, Etalonned As Bitmap

        ' Holds one buffer file per band: file n receives rows 8(n-1) to 8(n-1)+7 of the image, so
        ' the third file feeds rows 16 to 23 and the eighth feeds rows 56 to 63.
        Dim Fichiertampon1 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup1.bin"
        Dim Fichiertampon2 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup2.bin"
        Dim Fichiertampon3 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup3.bin"
        Dim Fichiertampon4 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup4.bin"
        Dim Fichiertampon5 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup5.bin"
        Dim Fichiertampon6 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup6.bin"
        Dim Fichiertampon7 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup7.bin"
        Dim Fichiertampon8 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup8.bin"

        ' The writers below append, and the decoder reads only the first line of each file.
        ' Deleting first makes that first line come from this transfer rather than an earlier one.
        ' File.Delete does not throw when the file is absent, so the first run needs no check.
        File.Delete(Fichiertampon1)
        File.Delete(Fichiertampon2)
        File.Delete(Fichiertampon3)
        File.Delete(Fichiertampon4)
        File.Delete(Fichiertampon5)
        File.Delete(Fichiertampon6)
        File.Delete(Fichiertampon7)
        File.Delete(Fichiertampon8)

        ' Locks out the other transfer, file and edit actions, and also the image selector.
        ' ascenseur.Value is read again for every command, so changing it mid-transfer would mix
        ' bands from different images.
        downloadbuton.Enabled = False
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
        MenuItem1.Enabled = False
        MenuItem8.Enabled = False
        MenuItem13.Enabled = False
        echange.Enabled = False
        ascenseur.Enabled = False
        ascensup.Enabled = False
        ascensdown.Enabled = False

        ' Hides the drawing tools; this handler never makes them visible again.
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

        Dim ColorCollection As Color
        Dim i, j As Integer
        Dim FileName, NameFileOutput As String
        Dim lignereadrecup, Recuperation, Table As String
        Dim binValuerecup() As Integer
        Dim IndexX, IndexY As Integer
        Dim compt As Integer

        Dim decal As Integer
        Dim masque As Int64
        Dim bit As Boolean

        If (CheckBox1.Checked = False) Then
            FileName = chemindossier.Text + "\" + CStr(ascenseur.Value) + ".bmp"
            NameFileOutput = chemindossier.Text + "\" + CStr(ascenseur.Value) + "+.bmp"
        Else
            FileName = chemindossier.Text + "\" + "Texte" + CStr(ascenseur.Value) + ".bmp"
            NameFileOutput = chemindossier.Text + "\" + "Texte" + CStr(ascenseur.Value) + "+.bmp"
        End If

        Table = chemindossier.Text + "\" + "0.bmp"

        Dim Mydirectory As String

        Mydirectory = Directory.GetCurrentDirectory()

        ' Pads the label to two digits: value 7 gives "Image 07" and value 12 gives "Image 12".
        If (ascenseur.Value < 10) Then
            Etage.Text = "Image 0" + CStr(ascenseur.Value)
        Else
            Etage.Text = "Image " + CStr(ascenseur.Value)
        End If

        Dim tampon(128) As String

        'choix du port de communication 
        'choix du port de communication 
        'choix du port de communication 
        Dim aa, bb As String



        Dim cc As Object
        Dim cpt As Object
        Dim temp, temp2, recoitLCD, temp3 As Object


        ' Only COM1 to COM4 are recognised; any other text leaves PortSelectionné at whatever
        ' value it already had.
        If port.Text = "COM1" Then
            PortSelectionné = 1
        ElseIf port.Text = "COM2" Then
            PortSelectionné = 2
        ElseIf port.Text = "COM3" Then
            PortSelectionné = 3
        ElseIf port.Text = "COM4" Then
            PortSelectionné = 4
        End If

        MSComm1.CommPort = PortSelectionné
        ' Sets the MSComm settings string: 38400 baud, no parity, 8 data bits, 1 stop bit.
        MSComm1.Settings = "38400,N,8,1"

        ' A timeout or bad reply during the transfer uses Exit Try. Control then jumps past the
        ' Catch to the image rebuild, so the bands already saved are still drawn and the controls
        ' are re-enabled at the end.
        Try
            MSComm1.PortOpen = True
            ' The display is expected to echo the command back, ending with a carriage return; the
            ' comparison after the wait checks for exactly "connect" plus CR.
            MSComm1.Output = "connect"
            temp3 = ""
            cpt = 0
            ' Restarts the clock for this reply. cpt is the whole number of seconds since cc, so
            ' the loop gives up once more than 10 seconds have passed.
            cc = Now()


            ' This polling pattern repeats for every command: append whatever Input returns, and
            ' stop once a CR has arrived or the time is up. InStr returns 0 until a CR is present,
            ' so the condition stays false while no CR has arrived and time remains.
            Do
                Application.DoEvents()
                cpt = DateDiff(DateInterval.Second, cc, Now())

                temp3 = temp3 + (MSComm1.Input)

            Loop Until InStr(temp3, Chr(13)) Or cpt > 10

            ' This is the one path that skips the rebuild. It restores the same controls it
            ' disabled, then leaves with Exit Sub, so the re-enabling at the end of the handler
            ' never runs here.
            If cpt > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)
                ' Empties the input buffer before the port is closed; the drained text is not
                ' used.
                While (MSComm1.InBufferCount <> 0)
                    aa = aa + MSComm1.Input
                End While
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

            Else


                ' Requires the echo to match exactly. Any extra or missing character is treated as
                ' a communication failure, and the port is closed through the Else branch.
                If temp3 = "connect" + vbCr Then

                    ' Pads the image number to two digits, so value 5 sends "trame__05r00" and
                    ' value 12 sends "trame__12r00".
                    If (ascenseur.Value < 10) Then
                        MSComm1.Output = "trame__" + "0" + CStr(ascenseur.Value) + "r" + "00"

                    Else
                        MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r" + "00"

                    End If

                    temp = ""
                    cpt = 0
                    cc = Now()


                    Do
                        Application.DoEvents() 'permet de ne pas geler le programme même si il boucle dans cette boucle Do...Loop Until.
                        cpt = DateDiff(DateInterval.Second, cc, Now())

                        temp = temp + (MSComm1.Input)

                    Loop Until InStr(temp, Chr(13)) Or cpt > 10

                    If cpt > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)
                        While (MSComm1.InBufferCount <> 0)
                            bb = bb + MSComm1.Input
                        End While

                        MSComm1.PortOpen = False
                        Exit Try

                    End If

                    ' Accepts the echo with or without the leading zero. For value 5, both
                    ' "trame__5r00" and "trame__05r00" followed by CR pass.
                    If temp = "trame__" + CStr(ascenseur.Value) + "r00" + vbCr Or temp = "trame__" + "0" + CStr(ascenseur.Value) + "r00" + vbCr Then
                        Attente(100)
                        If (ascenseur.Value < 10) Then
                            ' Requests band 1 with the suffix "r10". The reply to this request,
                            ' not the r00 one, carries the first band's data.
                            MSComm1.Output = "trame__" + "0" + CStr(ascenseur.Value) + "r" + CStr(1) + "0"
                        Else
                            MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r" + CStr(1) + "0"
                        End If

                        recoitLCD = ""
                        cpt = 0
                        cc = Now()

                        Do
                            Application.DoEvents()
                            cpt = DateDiff(DateInterval.Second, cc, Now())

                            recoitLCD = recoitLCD + (MSComm1.Input)

                        Loop Until InStr(recoitLCD, Chr(13)) Or cpt > 10

                        ' On a timeout no band file has been written yet, so the rebuild after End
                        ' Try finds no buffer files to decode.
                        If cpt > 10 Then
                            MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)
                            While (MSComm1.InBufferCount <> 0)
                                bb = bb + MSComm1.Input
                            End While

                            MSComm1.PortOpen = False
                            Exit Try

                        End If

                        ' Drops the first 12 characters of the reply, which matches the length of
                        ' the command just sent ("trame__" 7 + "05" 2 + "r" 1 + "10" 2 = 12). It
                        ' keeps up to 256 characters: 128 two-character hex pairs, one per display
                        ' column.
                        temp2 = Mid(recoitLCD, 13, 256)
                        ' Opens the file in append mode; because the file was deleted at the
                        ' start, this line becomes its first line.
                        Dim pfr1 As New System.IO.StreamWriter(Fichiertampon1, True)
                        pfr1.Write(temp2)
                        pfr1.WriteLine()
                        pfr1.Close()

                    Else

                        ' Reached when the r00 echo does not match; no band is requested.
                        MsgBox("problème de communication", 0)
                        While (MSComm1.InBufferCount <> 0)
                            bb = bb + MSComm1.Input
                        End While

                        MSComm1.PortOpen = False
                        Exit Try

                    End If




                Else
                    MsgBox("problème de communication", 0)
                    MSComm1.PortOpen = False
                    Exit Try
                End If

                ' Bands 2 to 8 use the suffixes "r20" to "r80". Unlike r00, their replies are not
                ' compared with the command; the data is taken after the first 12 characters
                ' whatever they are.
                If (ascenseur.Value < 10) Then
                    MSComm1.Output = "trame__" + "0" + CStr(ascenseur.Value) + "r" + "20"

                Else
                    MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r" + "20"
                End If

                temp = ""
                cpt = 0
                cc = Now()


                Do
                    Application.DoEvents()
                    cpt = DateDiff(DateInterval.Second, cc, Now())

                    temp = temp + (MSComm1.Input)

                Loop Until InStr(temp, Chr(13)) Or cpt > 10

                ' A timeout here leaves band 1 on disk and bands 2 to 8 missing, so the rebuild
                ' fills only rows 0 to 7.
                If cpt > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)
                    While (MSComm1.InBufferCount <> 0)
                        bb = bb + MSComm1.Input
                    End While

                    MSComm1.PortOpen = False
                    Exit Try

                End If

                ' Band 2 data, later drawn on rows 8 to 15.
                temp2 = Mid(temp, 13, 256)
                Dim pfr2 As New System.IO.StreamWriter(Fichiertampon2, True)
                pfr2.Write(temp2)
                pfr2.WriteLine()
                pfr2.Close()

                'sauvegrade du deuxieme tableau

                If (ascenseur.Value < 10) Then
                    ' Band 3 request; its data is later drawn on rows 16 to 23.
                    MSComm1.Output = "trame__" + "0" + CStr(ascenseur.Value) + "r" + "30"
                Else
                    MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r" + "30"
                End If

                temp = ""
                cpt = 0
                cc = Now()

                Do
                    Application.DoEvents()
                    cpt = DateDiff(DateInterval.Second, cc, Now())

                    temp = temp + (MSComm1.Input)

                Loop Until InStr(temp, Chr(13)) Or cpt > 10

                If cpt > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)
                    While (MSComm1.InBufferCount <> 0)
                        bb = bb + (MSComm1.Input)
                    End While

                    MSComm1.PortOpen = False
                    Exit Try

                End If


                temp2 = Mid(temp, 13, 256)
                Dim pfr3 As New System.IO.StreamWriter(Fichiertampon3, True)
                pfr3.Write(temp2)
                pfr3.WriteLine()
                pfr3.Close()

                'sauvegarde du troisième tableau

                If (ascenseur.Value < 10) Then
                    ' Band 4 request; its data is later drawn on rows 24 to 31.
                    MSComm1.Output = "trame__" + "0" + CStr(ascenseur.Value) + "r" + "40"
                Else
                    MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r" + "40"
                End If

                temp = ""
                cpt = 0
                cc = Now()


                Do
                    Application.DoEvents()
                    cpt = DateDiff(DateInterval.Second, cc, Now())

                    temp = temp + (MSComm1.Input)

                Loop Until InStr(temp, Chr(13)) Or cpt > 10


                If cpt > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)
                    While (MSComm1.InBufferCount <> 0)
                        bb = bb + (MSComm1.Input)
                    End While

                    MSComm1.PortOpen = False
                    Exit Try

                End If


                temp2 = Mid(temp, 13, 256)
                Dim pfr4 As New System.IO.StreamWriter(Fichiertampon4, True)
                pfr4.Write(temp2)
                pfr4.WriteLine()
                pfr4.Close()

                'sauvegarde du quatrieme tableau

                If (ascenseur.Value < 10) Then
                    ' Band 5 request; its data is later drawn on rows 32 to 39.
                    MSComm1.Output = "trame__" + "0" + CStr(ascenseur.Value) + "r" + "50"
                Else
                    MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r" + "50"

                End If

                temp = ""
                cpt = 0
                cc = Now()

                Do
                    Application.DoEvents()
                    cpt = DateDiff(DateInterval.Second, cc, Now())

                    temp = temp + (MSComm1.Input)

                Loop Until InStr(temp, Chr(13)) Or cpt > 10

                If cpt > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)
                    While (MSComm1.InBufferCount <> 0)
                        bb = bb + MSComm1.Input
                    End While

                    MSComm1.PortOpen = False
                    Exit Try

                End If

                temp2 = Mid(temp, 13, 256)
                Dim pfr5 As New System.IO.StreamWriter(Fichiertampon5, True)
                pfr5.Write(temp2)
                pfr5.WriteLine()
                pfr5.Close()

                'sauvegarde du cinquieme tableau

                If (ascenseur.Value < 10) Then
                    ' Band 6 request; its data is later drawn on rows 40 to 47.
                    MSComm1.Output = "trame__" + "0" + CStr(ascenseur.Value) + "r" + "60"
                Else
                    MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r" + "60"

                End If

                temp = ""
                cpt = 0
                cc = Now()

                Do
                    Application.DoEvents()
                    cpt = DateDiff(DateInterval.Second, cc, Now())

                    temp = temp + (MSComm1.Input)

                Loop Until InStr(temp, Chr(13)) Or cpt > 10

                If cpt > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)
                    While (MSComm1.InBufferCount <> 0)
                        bb = bb + (MSComm1.Input)
                    End While

                    MSComm1.PortOpen = False
                    Exit Try

                End If


                temp2 = Mid(temp, 13, 256)
                Dim pfr6 As New System.IO.StreamWriter(Fichiertampon6, True)
                pfr6.Write(temp2)
                pfr6.WriteLine()
                pfr6.Close()

                'sauvegarde du sixieme tableau

                If (ascenseur.Value < 10) Then
                    ' Band 7 request; its data is later drawn on rows 48 to 55.
                    MSComm1.Output = "trame__" + "0" + CStr(ascenseur.Value) + "r" + "70"
                Else
                    MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r" + "70"
                End If

                temp = ""
                cpt = 0
                cc = Now()

                Do
                    Application.DoEvents()
                    cpt = DateDiff(DateInterval.Second, cc, Now())

                    temp = temp + (MSComm1.Input)

                Loop Until InStr(temp, Chr(13)) Or cpt > 10

                If cpt > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)
                    While (MSComm1.InBufferCount <> 0)
                        bb = bb + (MSComm1.Input)
                    End While

                    MSComm1.PortOpen = False
                    Exit Try

                End If


                temp2 = Mid(temp, 13, 256)
                Dim pfr7 As New System.IO.StreamWriter(Fichiertampon7, True)
                pfr7.Write(temp2)
                pfr7.WriteLine()
                pfr7.Close()

                'sauvegarde du septime tableau


                If (ascenseur.Value < 10) Then
                    ' Band 8 request, the last one; its data is later drawn on rows 56 to 63.
                    MSComm1.Output = "trame__" + "0" + CStr(ascenseur.Value) + "r" + "80"
                Else
                    MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r" + "80"
                End If

                temp = ""
                cpt = 0
                cc = Now()

                Do
                    Application.DoEvents()
                    cpt = DateDiff(DateInterval.Second, cc, Now())

                    temp = temp + (MSComm1.Input)

                Loop Until InStr(temp, Chr(13)) Or cpt > 10

                If cpt > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)
                    While (MSComm1.InBufferCount <> 0)
                        bb = bb + (MSComm1.Input)
                    End While

                    MSComm1.PortOpen = False
                    Exit Try

                End If


                temp2 = Mid(temp, 13, 256)

                Dim pfr8 As New System.IO.StreamWriter(Fichiertampon8, True)
                pfr8.Write(temp2)
                pfr8.WriteLine()
                pfr8.Close()

                ' Ends the session. The reply is expected to be "disconn" plus CR, and the port is
                ' closed whether or not it matches.
                MSComm1.Output = "disconn"

                temp = ""
                cpt = 0
                cc = Now()


                Do
                    Application.DoEvents()
                    cpt = DateDiff(DateInterval.Second, cc, Now())

                    temp = temp + (MSComm1.Input)

                Loop Until InStr(temp, Chr(13)) Or cpt > 10

                If cpt > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché", 0)

                    While (MSComm1.InBufferCount <> 0)
                        bb = bb + MSComm1.Input
                    End While


                    MSComm1.PortOpen = False

                End If

                ' Every band file is already written at this point, so a bad disconnect reply only
                ' produces a message and the image is still rebuilt.
                If temp = "disconn" & vbCr Then
                    MSComm1.PortOpen = False

                Else
                    MSComm1.PortOpen = False
                    MsgBox("Problème de déconnexion", 0)
                End If


            End If


        Catch exp As Exception
            ' Closes the port only if the failure happened after it was opened. Execution then
            ' continues to the rebuild like the Exit Try paths.
            If MSComm1.PortOpen Then
                MSComm1.PortOpen = False
            End If
            MsgBox("Veuillez vérifier que le port sélectionné est disponible", 0)

        End Try


        'Reconstitution du tableau
        Monochrome = New Bitmap(128, 64, System.Drawing.Imaging.PixelFormat.Format32bppArgb)

        ' Decodes band 1 into rows 0 to 7. Each of the eight blocks below repeats this logic with
        ' its own file and a row offset of 8 per band.
        If File.Exists(Fichiertampon1) Then
            compt = -1

            ' IndexX walks the 128 hex pairs at odd positions 1, 3, ..., 255, and compt counts the
            ' same steps from 0 to 127 as the pixel column. For example, IndexX 7 is the fourth
            ' pair and gives column 3.
            For IndexX = 1 To 255 Step 2

                compt = compt + 1
                ' For each column the file is reopened and its first line read again, so only the
                ' first line of the file is ever decoded.
                Dim objfr1 As New System.IO.StreamReader(Fichiertampon1, True)
                lignereadrecup = Mid(objfr1.ReadLine(), IndexX, 2)
                ' Recuperation is declared as a String. The And below therefore relies on
                ' late-bound conversion back to a number.
                Recuperation = HexStrToInt(lignereadrecup)

                ReDim binValuerecup(8)

                For j = 0 To 7
                    IndexY = j
                    ' decal is the weight of bit j (1, 2, 4, ... 128), and masque keeps just that
                    ' bit. If the pair decodes to 5 (binary 101), bits 0 and 2 are set, so rows 0
                    ' and 2 of the column turn black and the other six turn white.
                    decal = 2 ^ j
                    masque = Recuperation And decal

                    ' Converting to Boolean makes any nonzero mask True, whichever bit it is.
                    bit = masque

                    ' The least significant bit is the top row of the band and the most
                    ' significant bit is its bottom row; a set bit is black and a clear bit is
                    ' white.
                    If (bit) Then
                        binValuerecup(j + 1) = 1
                        Monochrome.SetPixel(compt, IndexY, Color.Black)
                    Else
                        binValuerecup(j + 1) = 0
                        Monochrome.SetPixel(compt, IndexY, Color.White)
                    End If
                    objfr1.Close()


                Next


            Next
            ' Shows the unscaled bitmap in PictureBox1 as soon as each band is decoded, so the
            ' preview fills band by band.
            PictureBox1.Image = Monochrome

        End If

        If File.Exists(Fichiertampon2) Then
            compt = -1

            For IndexX = 1 To 255 Step 2
                compt = compt + 1
                Dim objfr2 As New System.IO.StreamReader(Fichiertampon2, True)
                lignereadrecup = Mid(objfr2.ReadLine(), IndexX, 2)
                Recuperation = HexStrToInt(lignereadrecup)

                ReDim binValuerecup(8)

                For j = 0 To 7
                    ' Band 2 adds 8, so bit j lands on row 8 + j.
                    IndexY = j + 8
                    decal = 2 ^ j
                    masque = Recuperation And decal

                    bit = masque

                    If (bit) Then
                        binValuerecup(j + 1) = 1
                        Monochrome.SetPixel(compt, IndexY, Color.Black)
                    Else
                        binValuerecup(j + 1) = 0
                        Monochrome.SetPixel(compt, IndexY, Color.White)
                    End If
                    objfr2.Close()

                Next

            Next
            PictureBox1.Image = Monochrome
        End If

        If File.Exists(Fichiertampon3) Then
            compt = -1


            For IndexX = 1 To 255 Step 2


                compt = compt + 1
                Dim objfr3 As New System.IO.StreamReader(Fichiertampon3, True)
                lignereadrecup = Mid(objfr3.ReadLine(), IndexX, 2)
                Recuperation = HexStrToInt(lignereadrecup)

                ReDim binValuerecup(8)

                For j = 0 To 7
                    ' Band 3 adds 16: rows 16 to 23.
                    IndexY = j + 16
                    decal = 2 ^ j
                    masque = Recuperation And decal

                    bit = masque

                    If (bit) Then
                        binValuerecup(j + 1) = 1
                        Monochrome.SetPixel(compt, IndexY, Color.Black)
                    Else
                        binValuerecup(j + 1) = 0
                        Monochrome.SetPixel(compt, IndexY, Color.White)
                    End If
                    objfr3.Close()


                Next


            Next
            PictureBox1.Image = Monochrome


        End If

        If File.Exists(Fichiertampon4) Then

            compt = -1


            For IndexX = 1 To 255 Step 2

                compt = compt + 1

                Dim objfr4 As New System.IO.StreamReader(Fichiertampon4, True)
                lignereadrecup = Mid(objfr4.ReadLine(), IndexX, 2)
                Recuperation = HexStrToInt(lignereadrecup)

                ReDim binValuerecup(8)

                For j = 0 To 7
                    ' Band 4 adds 24: rows 24 to 31.
                    IndexY = j + 24
                    decal = 2 ^ j
                    masque = Recuperation And decal

                    bit = masque

                    If (bit) Then
                        binValuerecup(j + 1) = 1
                        Monochrome.SetPixel(compt, IndexY, Color.Black)
                    Else
                        binValuerecup(j + 1) = 0
                        Monochrome.SetPixel(compt, IndexY, Color.White)
                    End If
                    objfr4.Close()

                Next

            Next
            PictureBox1.Image = Monochrome

        End If

        If File.Exists(Fichiertampon5) Then
            compt = -1


            For IndexX = 1 To 255 Step 2


                compt = compt + 1
                Dim objfr5 As New System.IO.StreamReader(Fichiertampon5, True)
                lignereadrecup = Mid(objfr5.ReadLine(), IndexX, 2)
                Recuperation = HexStrToInt(lignereadrecup)

                ReDim binValuerecup(8)

                For j = 0 To 7
                    ' Band 5 adds 32: rows 32 to 39.
                    IndexY = j + 32
                    decal = 2 ^ j
                    masque = Recuperation And decal

                    bit = masque

                    If (bit) Then
                        binValuerecup(j + 1) = 1
                        Monochrome.SetPixel(compt, IndexY, Color.Black)
                    Else
                        binValuerecup(j + 1) = 0
                        Monochrome.SetPixel(compt, IndexY, Color.White)
                    End If
                    objfr5.Close()


                Next


            Next
            PictureBox1.Image = Monochrome


        End If

        If File.Exists(Fichiertampon6) Then


            compt = -1


            For IndexX = 1 To 255 Step 2


                compt = compt + 1

                Dim objfr6 As New System.IO.StreamReader(Fichiertampon6, True)
                lignereadrecup = Mid(objfr6.ReadLine(), IndexX, 2)
                Recuperation = HexStrToInt(lignereadrecup)

                ReDim binValuerecup(8)

                For j = 0 To 7
                    ' Band 6 adds 40: rows 40 to 47.
                    IndexY = j + 40
                    decal = 2 ^ j
                    masque = Recuperation And decal

                    bit = masque

                    If (bit) Then
                        binValuerecup(j + 1) = 1
                        Monochrome.SetPixel(compt, IndexY, Color.Black)
                    Else
                        binValuerecup(j + 1) = 0
                        Monochrome.SetPixel(compt, IndexY, Color.White)
                    End If
                    objfr6.Close()


                Next


            Next
            PictureBox1.Image = Monochrome

        End If

        If File.Exists(Fichiertampon7) Then
            compt = -1


            For IndexX = 1 To 255 Step 2

                compt = compt + 1

                Dim objfr7 As New System.IO.StreamReader(Fichiertampon7, True)
                lignereadrecup = Mid(objfr7.ReadLine(), IndexX, 2)
                Recuperation = HexStrToInt(lignereadrecup)

                ReDim binValuerecup(8)

                For j = 0 To 7
                    ' Band 7 adds 48: rows 48 to 55.
                    IndexY = j + 48
                    decal = 2 ^ j
                    masque = Recuperation And decal

                    bit = masque

                    If (bit) Then
                        binValuerecup(j + 1) = 1
                        Monochrome.SetPixel(compt, IndexY, Color.Black)
                    Else
                        binValuerecup(j + 1) = 0
                        Monochrome.SetPixel(compt, IndexY, Color.White)
                    End If
                    objfr7.Close()


                Next


            Next
            PictureBox1.Image = Monochrome

        End If

        If File.Exists(Fichiertampon8) Then
            compt = -1


            For IndexX = 1 To 255 Step 2

                compt = compt + 1
                Dim objfr8 As New System.IO.StreamReader(Fichiertampon8, True)
                lignereadrecup = Mid(objfr8.ReadLine(), IndexX, 2)
                Recuperation = HexStrToInt(lignereadrecup)

                ReDim binValuerecup(8)

                For j = 0 To 7
                    ' Band 8 adds 56, so bit 7 reaches row 63, the bottom row of the 64-row
                    ' bitmap.
                    IndexY = j + 56
                    decal = 2 ^ j
                    masque = Recuperation And decal

                    bit = masque

                    If (bit) Then
                        binValuerecup(j + 1) = 1
                        Monochrome.SetPixel(compt, IndexY, Color.Black)
                    Else
                        binValuerecup(j + 1) = 0
                        Monochrome.SetPixel(compt, IndexY, Color.White)
                    End If
                    objfr8.Close()

                Next

            Next

        End If

        ' Makes the enlarged copy exactly three times the 128 by 64 source in each direction.
        Etalonned = New Bitmap(384, 192)

        For i = 0 To 127
            For j = 0 To 63

                ColorCollection = Monochrome.GetPixel(i, j)
                ' Only pure white (R, G and B all 255) stays white. Every other color, including
                ' any partly set pixel, becomes black, so the copy holds just two colors.
                If (ColorCollection.R = 255 And ColorCollection.G = 255 And ColorCollection.B = 255) Then
                    ' Each source pixel (i, j) becomes a 3 by 3 block from (3i, 3j) to (3i+2,
                    ' 3j+2). For example, pixel (10, 5) fills x 30 to 32 and y 15 to 17.
                    Etalonned.SetPixel(3 * i, 3 * j, Color.White)
                    Etalonned.SetPixel(3 * i + 1, 3 * j, Color.White)
                    Etalonned.SetPixel(3 * i + 2, 3 * j, Color.White)
                    Etalonned.SetPixel(3 * i, 3 * j + 1, Color.White)
                    Etalonned.SetPixel(3 * i + 1, 3 * j + 1, Color.White)
                    Etalonned.SetPixel(3 * i + 2, 3 * j + 1, Color.White)
                    Etalonned.SetPixel(3 * i, 3 * j + 2, Color.White)
                    Etalonned.SetPixel(3 * i + 1, 3 * j + 2, Color.White)
                    Etalonned.SetPixel(3 * i + 2, 3 * j + 2, Color.White)
                Else
                    Etalonned.SetPixel(3 * i, 3 * j, Color.Black)
                    Etalonned.SetPixel(3 * i + 1, 3 * j, Color.Black)
                    Etalonned.SetPixel(3 * i + 2, 3 * j, Color.Black)
                    Etalonned.SetPixel(3 * i, 3 * j + 1, Color.Black)
                    Etalonned.SetPixel(3 * i + 1, 3 * j + 1, Color.Black)
                    Etalonned.SetPixel(3 * i + 2, 3 * j + 1, Color.Black)
                    Etalonned.SetPixel(3 * i, 3 * j + 2, Color.Black)
                    Etalonned.SetPixel(3 * i + 1, 3 * j + 2, Color.Black)
                    Etalonned.SetPixel(3 * i + 2, 3 * j + 2, Color.Black)
                End If
            Next
        Next


        ' The same checkbox that picks the text or plain image file names also decides which
        ' picture box receives the result.
        If CheckBox1.Checked Then
            Textebox1.Image = Etalonned
        Else
            ImagePrincipale.Image = Etalonned
        End If

        ' Every path reaches this message except the early exit on the first timeout, including
        ' transfers cut short by a timeout or an exception.
        MsgBox("Traitement terminé", 0)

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
        ' Also enables MenuItem9, MenuItem10, MenuItem4, MenuItem5 and MenuItem11, which the start
        ' of the handler does not disable.
        MenuItem9.Enabled = True
        MenuItem10.Enabled = True
        MenuItem4.Enabled = True
        MenuItem5.Enabled = True
        MenuItem11.Enabled = True
        echange.Enabled = True

        ascenseur.Enabled = True
        ascensup.Enabled = True
        ascensdown.Enabled = True


    End Sub
End Class
