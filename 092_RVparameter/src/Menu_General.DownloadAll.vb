' Sends the stored images for numbers 1 to 32, one after another, to an LCD display over a serial
' port when the "download all" button is clicked. For each number whose bitmap exists in the
' chosen folder, the handler copies the bitmap into PictureBox1. It packs the bitmap into eight
' bands of 8 pixel rows, with each column of a band becoming one byte, and writes each band as a
' hex line to its own file. It then opens the port, exchanges "connect", sends a header and each
' band's bytes, waits for the display to echo each header, and ends with "disconn". A timeout on
' any wait stops the whole run, while a wrong echo skips only the current image.
Option Strict Off
Option Explicit On
Imports System.IO

Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs entirely on the UI thread and returns only after every image number has been tried, or
    ''' after a timeout or an exception ended the run. PortSelectionné is shared form state that
    ''' this handler overwrites. When the handler returns, PictureBox1 shows the last image that was
    ''' encoded.
    ''' </summary>
    Private Sub downloadbutontot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles downloadbutontot.Click

        ' Everything the user could start from the form is switched off first. The wait loops
        ' below call Application.DoEvents, so a click during the transfer would otherwise run
        ' another handler, or this one again, in the middle of a serial exchange.
        downloadbuton.Enabled = False
        downloadbutontot.Enabled = False
        uploadbuton.Enabled = False
        uploadbutontot.Enabled = False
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
        ' The drawing tools are hidden rather than disabled, and the end of the handler does not
        ' make them visible again.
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

        ' This outer Try covers the port setup and every image's encoding. An exception raised
        ' there lands in the last Catch, shows the port message and ends all remaining images.
        ' Examples are a band file that cannot be deleted or created, or GetPixel outside an image
        ' narrower than 96 or shorter than 64 pixels.
        Try

            ' Only the four names COM1 to COM4 are mapped. Any other text in the port box leaves
            ' PortSelectionné at whatever value it already held.
            If port.Text = "COM1" Then
                PortSelectionné = 1
            ElseIf port.Text = "COM2" Then
                PortSelectionné = 2
            ElseIf port.Text = "COM3" Then
                PortSelectionné = 3
            ElseIf port.Text = "COM4" Then
                PortSelectionné = 4
            End If
            ' In the MSComm settings string this means 38400 baud, no parity, 8 data bits and 1
            ' stop bit.
            MSComm1.CommPort = PortSelectionné
            MSComm1.Settings = "38400,N,8,1"

            ' k is the image number. It selects the ini section, the bitmap file name and the
            ' two-digit number placed in every header sent to the display.
            For k As Integer = 1 To 32

                Dim Moncheminimage, MoncheminimageN, Moncheminimage2, Nbimage, Typeimage, Typeimage2, chemin As String
                Dim Imagetelecharger As Bitmap
                Dim Couleur As System.Drawing.Color

                Dim chemintableau1, chemintableau2, chemintableau3, chemintableau4, chemintableau5, chemintableau6, chemintableau7, chemintableau8 As String
                Dim m, n, resultat As Integer
                Dim RMS As String


                Call Get_Private_Profile_String("General", "NbImage", 32, Nbimage, chemindossier.Text & "\RVConfigurator.ini")
                ' Str gives a leading space for positive numbers, which Trim removes. For k = 5
                ' the section is therefore "Image5", not "Image 5". "T" is passed as the default
                ' type.
                Call Get_Private_Profile_String("Image" & Trim(Str(k)), "ImageType", "T", Typeimage, chemindossier.Text & "\RVConfigurator.ini")
                Typeimage2 = Mid(Typeimage, 1, 1) + "-" + Str(Len(Typeimage))

                ' Only the type "B" after trimming selects the plain numbered bitmap, 5.bmp for k
                ' = 5. Every other value, including the default "T", selects Texte5.bmp.
                If Trim(Typeimage) = "B" Then
                    Moncheminimage = chemindossier.Text & "\" & CStr(k) & ".bmp"
                    MoncheminimageN = chemindossier.Text & "\" & CStr(k) & "+" & ".bmp"
                Else
                    Moncheminimage = chemindossier.Text & "\" & "Texte" & CStr(k) & ".bmp"
                    MoncheminimageN = chemindossier.Text & "\" & "Texte" & CStr(k) & "+" & ".bmp"
                End If

                Moncheminimage2 = chemindossier.Text & "\" & "0" & ".bmp"
                chemin = Directory.GetCurrentDirectory()

                ' Image numbers whose bitmap file is absent are skipped without a message and
                ' without opening the port.
                If File.Exists(Moncheminimage) = True Then
                    ' The loaded image is copied into a new Bitmap and disposed at once by the
                    ' Using block. Image.FromFile keeps its file open until disposal, so this copy
                    ' means the .bmp is not held open for the whole transfer.
                    Dim ancienneImage As Image = PictureBox1.Image
                    Using fichierImage As Image = Image.FromFile(Moncheminimage)
                        PictureBox1.Image = New Bitmap(fichierImage)
                    End Using
                    ' The previous picture is disposed only after PictureBox1 already refers to
                    ' the new Bitmap, so the control never shows a disposed image.
                    If ancienneImage IsNot Nothing Then ancienneImage.Dispose()


                    ' Each of the eight band files sits at a fixed path in the install folder and
                    ' holds one band of 8 rows. All eight are deleted before encoding, and
                    ' File.Delete raises no error for a file that does not exist. Because the
                    ' writers below then append to fresh files, each file ends up holding only
                    ' this image's band, as a single line.
                    chemintableau1 = "C:\Program Files\MELBENOR\RVConfigurator\tableau1.bin"
                    chemintableau2 = "C:\Program Files\MELBENOR\RVConfigurator\tableau2.bin"
                    chemintableau3 = "C:\Program Files\MELBENOR\RVConfigurator\tableau3.bin"
                    chemintableau4 = "C:\Program Files\MELBENOR\RVConfigurator\tableau4.bin"
                    chemintableau5 = "C:\Program Files\MELBENOR\RVConfigurator\tableau5.bin"
                    chemintableau6 = "C:\Program Files\MELBENOR\RVConfigurator\tableau6.bin"
                    chemintableau7 = "C:\Program Files\MELBENOR\RVConfigurator\tableau7.bin"
                    chemintableau8 = "C:\Program Files\MELBENOR\RVConfigurator\tableau8.bin"
                    File.Delete(chemintableau1)
                    File.Delete(chemintableau2)
                    File.Delete(chemintableau3)
                    File.Delete(chemintableau4)
                    File.Delete(chemintableau5)
                    File.Delete(chemintableau6)
                    File.Delete(chemintableau7)
                    File.Delete(chemintableau8)


                    ' The first index of tab1 is the column (x = n) and the second is the row (y =
                    ' m). The bounds 0..128 by 0..64 would fit any band, but only rows 0 to 7 are
                    ' filled here. tableau1 keeps the unpadded hex text of each column byte for
                    ' the serial send further down.
                    Dim tab1(128, 64) As Integer
                    Dim tableau1(128) As String

                    ' The Using block disposes the writer even when GetPixel throws inside it, so
                    ' the band file is not left open.
                    Using Sr1 As StreamWriter = New StreamWriter(chemintableau1, True)
                    ' This is the Bitmap copy now shown in PictureBox1. All eight bands, and the
                    ' width tests in the send loops, read this same object.
                    Imagetelecharger = PictureBox1.Image
                    ' A width of exactly 128 encodes 128 columns. Any other width encodes columns
                    ' 0 to 95, so a wider image is cut to 96 columns and a narrower one makes
                    ' GetPixel throw.
                    If Imagetelecharger.Width = 128 Then

                        For m = 0 To 7
                            For n = 0 To 127

                                ' GetPixel takes (x, y), so n walks the columns and m walks rows 0
                                ' to 7 of the first band.
                                Couleur = Imagetelecharger.GetPixel(n, m)
                                ' The three channels are joined as decimal text. A 9-character
                                ' result needs all three channels to have three digits, so
                                ' "255255255" can only come from R = G = B = 255. Only pure white
                                ' therefore becomes 0. Alpha is ignored, and any other colour
                                ' counts as a set pixel, even 254,255,255.
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab1(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab1(n, m) = 1
                                End If
                            Next
                        Next
                        m = 0
                        n = 0
                        ' n must be reset before this loop because the For loop above leaves it at
                        ' 128. The Do loop then runs n from 0 to 127.
                        Do Until n = 128
                            ' Each column of the band becomes one byte, with the top row as bit 0
                            ' and the bottom row as bit 7. For example, pixels set only in rows 0
                            ' and 2 give 1 + 4 = 5, and all eight set give 255.
                            resultat = tab1(n, 0) + tab1(n, 1) * 2 + tab1(n, 2) * 4 + tab1(n, 3) * 8 + tab1(n, 4) * 16 + tab1(n, 5) * 32 + tab1(n, 6) * 64 + tab1(n, 7) * 128
                            ' Hex returns upper-case digits without leading zeros, so values below
                            ' 16 come out as one character and are padded here. For example, 5 is
                            ' written "05" and 255 is written "FF". The file line is thus 256
                            ' characters for 128 columns.
                            RMS = Hex(resultat)
                            tableau1(n) = RMS
                            If RMS.Length = 2 Then
                                Sr1.Write(RMS)
                            Else
                                Sr1.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        ' The band ends with one line break. Close is followed by the Using
                        ' block's Dispose, which does nothing further on a closed writer.
                        Sr1.WriteLine()

                        Sr1.Close()
                    Else
                        ' The 96-column branch applies the same white test to columns 0 to 95 of
                        ' rows 0 to 7.
                        For m = 0 To 7
                            For n = 0 To 95

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)
                                If RMS = "255255255" Then
                                    tab1(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab1(n, m) = 1
                                End If
                            Next
                        Next
                        m = 0
                        ' This loop leaves n at 96, hence the reset before the byte loop.
                        n = 0
                        Do Until n = 96
                            ' The bit order matches the 128-column branch. For example, a column
                            ' dark only in row 7 gives 128, written "80", and the whole line is
                            ' 192 characters.
                            resultat = tab1(n, 0) + tab1(n, 1) * 2 + tab1(n, 2) * 4 + tab1(n, 3) * 8 + tab1(n, 4) * 16 + tab1(n, 5) * 32 + tab1(n, 6) * 64 + tab1(n, 7) * 128
                            RMS = Hex(resultat)
                            tableau1(n) = RMS
                            If RMS.Length = 2 Then
                                Sr1.Write(RMS)
                            Else
                                Sr1.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr1.WriteLine()

                        Sr1.Close()
                    End If
                    End Using

                    ' Band 2 covers rows 8 to 15. The rows keep their image coordinates as the
                    ' second index, so the byte below reads tab2(n, 8) through tab2(n, 15), not 0
                    ' to 7.
                    Dim tab2(128, 64) As Integer
                    Dim tableau2(128) As String

                    Using Sr2 As StreamWriter = New StreamWriter(chemintableau2, True)
                    ' PictureBox1.Image is read again for each band, but it is still the Bitmap
                    ' loaded above for this k.
                    Imagetelecharger = PictureBox1.Image
                    If Imagetelecharger.Width = 128 Then

                        For m = 8 To 15
                            For n = 0 To 127

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab2(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab2(n, m) = 1
                                End If
                            Next
                        Next
                        m = 0
                        n = 0
                        Do Until n = 128
                            ' Row 8 is bit 0 and row 15 is bit 7. For example, a column dark in
                            ' rows 9 and 15 gives 2 + 128 = 130, hex "82".
                            resultat = tab2(n, 8) + tab2(n, 9) * 2 + tab2(n, 10) * 4 + tab2(n, 11) * 8 + tab2(n, 12) * 16 + tab2(n, 13) * 32 + tab2(n, 14) * 64 + tab2(n, 15) * 128
                            RMS = Hex(resultat)
                            tableau2(n) = RMS
                            If RMS.Length = 2 Then
                                Sr2.Write(RMS)
                            Else
                                Sr2.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr2.WriteLine()

                        Sr2.Close()
                    Else
                        For m = 8 To 15
                            For n = 0 To 95

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab2(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab2(n, m) = 1
                                End If
                            Next
                        Next
                        m = 0
                        n = 0
                        Do Until n = 96
                            ' In the 96-column case the same weights apply. For example, a column
                            ' dark in row 12 only gives 16, written "10".
                            resultat = tab2(n, 8) + tab2(n, 9) * 2 + tab2(n, 10) * 4 + tab2(n, 11) * 8 + tab2(n, 12) * 16 + tab2(n, 13) * 32 + tab2(n, 14) * 64 + tab2(n, 15) * 128
                            RMS = Hex(resultat)
                            tableau2(n) = RMS
                            If RMS.Length = 2 Then
                                Sr2.Write(RMS)
                            Else
                                Sr2.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr2.WriteLine()

                        Sr2.Close()
                    End If
                    End Using


                    ' Band 3 covers rows 16 to 23. It goes to tableau3.bin and is later sent after
                    ' the header ending in w30.
                    Dim tab3(128, 64) As Integer
                    Dim tableau3(128) As String

                    Using Sr3 As StreamWriter = New StreamWriter(chemintableau3, True)
                    Imagetelecharger = PictureBox1.Image
                    If Imagetelecharger.Width = 128 Then

                        For m = 16 To 23
                            For n = 0 To 127

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)


                                If RMS = "255255255" Then
                                    tab3(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab3(n, m) = 1
                                End If
                            Next
                        Next
                        m = 16
                        n = 0
                        Do Until n = 128
                            ' Row 16 is bit 0. For example, a column dark in rows 16, 17 and 18
                            ' gives 1 + 2 + 4 = 7, written "07".
                            resultat = tab3(n, 16) + tab3(n, 17) * 2 + tab3(n, 18) * 4 + tab3(n, 19) * 8 + tab3(n, 20) * 16 + tab3(n, 21) * 32 + tab3(n, 22) * 64 + tab3(n, 23) * 128
                            RMS = Hex(resultat)
                            tableau3(n) = RMS
                            If RMS.Length = 2 Then
                                Sr3.Write(RMS)
                            Else
                                Sr3.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr3.WriteLine()

                        Sr3.Close()
                    Else
                        For m = 16 To 23
                            For n = 0 To 95

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)


                                If RMS = "255255255" Then
                                    tab3(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab3(n, m) = 1
                                End If
                            Next
                        Next
                        m = 16
                        n = 0
                        Do Until n = 96
                            ' Same packing for 96 columns: a fully white column gives 0, which Hex
                            ' returns as "0" and the writer pads to "00".
                            resultat = tab3(n, 16) + tab3(n, 17) * 2 + tab3(n, 18) * 4 + tab3(n, 19) * 8 + tab3(n, 20) * 16 + tab3(n, 21) * 32 + tab3(n, 22) * 64 + tab3(n, 23) * 128
                            RMS = Hex(resultat)
                            tableau3(n) = RMS
                            If RMS.Length = 2 Then
                                Sr3.Write(RMS)
                            Else
                                Sr3.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr3.WriteLine()

                        Sr3.Close()
                    End If
                    End Using

                    ' Band 4 covers rows 24 to 31, stored in tableau4.bin and sent after the
                    ' header ending in w40.
                    Dim tab4(128, 64) As Integer
                    Dim tableau4(128) As String

                    Using Sr4 As StreamWriter = New StreamWriter(chemintableau4, True)
                    Imagetelecharger = PictureBox1.Image

                    If Imagetelecharger.Width = 128 Then

                        For m = 24 To 31
                            For n = 0 To 127

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)


                                If RMS = "255255255" Then
                                    tab4(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab4(n, m) = 1
                                End If
                            Next
                        Next
                        m = 24
                        n = 0
                        Do Until n = 128
                            ' Row 24 is bit 0. For example, rows 28 to 31 set give 16 + 32 + 64 +
                            ' 128 = 240, hex "F0".
                            resultat = tab4(n, 24) + tab4(n, 25) * 2 + tab4(n, 26) * 4 + tab4(n, 27) * 8 + tab4(n, 28) * 16 + tab4(n, 29) * 32 + tab4(n, 30) * 64 + tab4(n, 31) * 128
                            RMS = Hex(resultat)
                            tableau4(n) = RMS
                            If RMS.Length = 2 Then
                                Sr4.Write(RMS)
                            Else
                                Sr4.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr4.WriteLine()

                        Sr4.Close()
                    Else
                        For m = 24 To 31
                            For n = 0 To 95
                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)


                                If RMS = "255255255" Then
                                    tab4(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab4(n, m) = 1
                                End If
                            Next
                        Next
                        m = 24
                        n = 0
                        Do Until n = 96
                            resultat = tab4(n, 24) + tab4(n, 25) * 2 + tab4(n, 26) * 4 + tab4(n, 27) * 8 + tab4(n, 28) * 16 + tab4(n, 29) * 32 + tab4(n, 30) * 64 + tab4(n, 31) * 128
                            RMS = Hex(resultat)
                            tableau4(n) = RMS
                            If RMS.Length = 2 Then
                                Sr4.Write(RMS)
                            Else
                                Sr4.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr4.WriteLine()

                        Sr4.Close()
                    End If
                    End Using


                    ' Band 5 covers rows 32 to 39, stored in tableau5.bin and sent after the
                    ' header ending in w50.
                    Dim tab5(128, 64) As Integer
                    Dim tableau5(128) As String

                    Using Sr5 As StreamWriter = New StreamWriter(chemintableau5, True)
                    Imagetelecharger = PictureBox1.Image

                    If Imagetelecharger.Width = 128 Then

                        For m = 32 To 39
                            For n = 0 To 127

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab5(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab5(n, m) = 1
                                End If
                            Next
                        Next
                        m = 32
                        n = 0
                        Do Until n = 128
                            ' For example, a column with every row set except row 32 gives 255 − 1
                            ' = 254, hex "FE".
                            resultat = tab5(n, 32) + tab5(n, 33) * 2 + tab5(n, 34) * 4 + tab5(n, 35) * 8 + tab5(n, 36) * 16 + tab5(n, 37) * 32 + tab5(n, 38) * 64 + tab5(n, 39) * 128
                            RMS = Hex(resultat)
                            tableau5(n) = RMS
                            If RMS.Length = 2 Then
                                Sr5.Write(RMS)
                            Else
                                Sr5.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr5.WriteLine()

                        Sr5.Close()
                    Else
                        For m = 32 To 39
                            For n = 0 To 95

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab5(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab5(n, m) = 1
                                End If
                            Next
                        Next
                        m = 32
                        n = 0
                        Do Until n = 96
                            resultat = tab5(n, 32) + tab5(n, 33) * 2 + tab5(n, 34) * 4 + tab5(n, 35) * 8 + tab5(n, 36) * 16 + tab5(n, 37) * 32 + tab5(n, 38) * 64 + tab5(n, 39) * 128
                            RMS = Hex(resultat)
                            tableau5(n) = RMS
                            If RMS.Length = 2 Then
                                Sr5.Write(RMS)
                            Else
                                Sr5.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr5.WriteLine()

                        Sr5.Close()
                    End If
                    End Using


                    ' Band 6 covers rows 40 to 47, stored in tableau6.bin and sent after the
                    ' header ending in w60.
                    Dim tab6(128, 64) As Integer
                    Dim tableau6(128) As String

                    Using Sr6 As StreamWriter = New StreamWriter(chemintableau6, True)
                    Imagetelecharger = PictureBox1.Image

                    If Imagetelecharger.Width = 128 Then

                        For m = 40 To 47
                            For n = 0 To 127

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab6(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab6(n, m) = 1
                                End If
                            Next
                        Next
                        m = 40
                        n = 0
                        Do Until n = 128
                            ' Row 40 is bit 0. For example, a column dark only in row 44 gives 16,
                            ' hex "10".
                            resultat = tab6(n, 40) + tab6(n, 41) * 2 + tab6(n, 42) * 4 + tab6(n, 43) * 8 + tab6(n, 44) * 16 + tab6(n, 45) * 32 + tab6(n, 46) * 64 + tab6(n, 47) * 128
                            RMS = Hex(resultat)
                            tableau6(n) = RMS
                            If RMS.Length = 2 Then
                                Sr6.Write(RMS)
                            Else
                                Sr6.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr6.WriteLine()

                        Sr6.Close()
                    Else
                        For m = 40 To 47
                            For n = 0 To 95

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab6(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab6(n, m) = 1
                                End If
                            Next
                        Next
                        m = 40
                        n = 0
                        Do Until n = 96
                            resultat = tab6(n, 40) + tab6(n, 41) * 2 + tab6(n, 42) * 4 + tab6(n, 43) * 8 + tab6(n, 44) * 16 + tab6(n, 45) * 32 + tab6(n, 46) * 64 + tab6(n, 47) * 128
                            RMS = Hex(resultat)
                            tableau6(n) = RMS
                            If RMS.Length = 2 Then
                                Sr6.Write(RMS)
                            Else
                                Sr6.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr6.WriteLine()

                        Sr6.Close()
                    End If
                    End Using


                    ' Band 7 covers rows 48 to 55, stored in tableau7.bin and sent after the
                    ' header ending in w70.
                    Dim tab7(128, 64) As Integer
                    Dim tableau7(128) As String

                    Using Sr7 As StreamWriter = New StreamWriter(chemintableau7, True)
                    Imagetelecharger = PictureBox1.Image

                    If Imagetelecharger.Width = 128 Then

                        For m = 48 To 55
                            For n = 0 To 127

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab7(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab7(n, m) = 1
                                End If
                            Next
                        Next
                        m = 48
                        n = 0
                        Do Until n = 128
                            ' For example, a column dark in rows 48 and 55 only gives 1 + 128 =
                            ' 129, hex "81".
                            resultat = tab7(n, 48) + tab7(n, 49) * 2 + tab7(n, 50) * 4 + tab7(n, 51) * 8 + tab7(n, 52) * 16 + tab7(n, 53) * 32 + tab7(n, 54) * 64 + tab7(n, 55) * 128
                            RMS = Hex(resultat)
                            tableau7(n) = RMS
                            If RMS.Length = 2 Then
                                Sr7.Write(RMS)
                            Else
                                Sr7.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr7.WriteLine()

                        Sr7.Close()
                    Else
                        For m = 48 To 55
                            For n = 0 To 95

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab7(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab7(n, m) = 1
                                End If
                            Next
                        Next
                        m = 48
                        n = 0
                        Do Until n = 96
                            resultat = tab7(n, 48) + tab7(n, 49) * 2 + tab7(n, 50) * 4 + tab7(n, 51) * 8 + tab7(n, 52) * 16 + tab7(n, 53) * 32 + tab7(n, 54) * 64 + tab7(n, 55) * 128
                            RMS = Hex(resultat)
                            tableau7(n) = RMS
                            If RMS.Length = 2 Then
                                Sr7.Write(RMS)
                            Else
                                Sr7.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr7.WriteLine()

                        Sr7.Close()
                    End If
                    End Using


                    ' Band 8 covers rows 56 to 63, the last band, so the image must be at least 64
                    ' pixels high. It is stored in tableau8.bin and sent after the header ending
                    ' in w80.
                    Dim tab8(128, 64) As Integer
                    Dim tableau8(128) As String

                    Using Sr8 As StreamWriter = New StreamWriter(chemintableau8, True)
                    Imagetelecharger = PictureBox1.Image

                    If Imagetelecharger.Width = 128 Then

                        For m = 56 To 63
                            For n = 0 To 127

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab8(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab8(n, m) = 1
                                End If
                            Next
                        Next
                        m = 56
                        n = 0
                        Do Until n = 128
                            ' Row 56 is bit 0 and row 63 is bit 7. For example, a column dark in
                            ' row 63 alone gives 128, hex "80".
                            resultat = tab8(n, 56) + tab8(n, 57) * 2 + tab8(n, 58) * 4 + tab8(n, 59) * 8 + tab8(n, 60) * 16 + tab8(n, 61) * 32 + tab8(n, 62) * 64 + tab8(n, 63) * 128
                            RMS = Hex(resultat)
                            tableau8(n) = RMS
                            If RMS.Length = 2 Then
                                Sr8.Write(RMS)
                            Else
                                Sr8.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr8.WriteLine()

                        Sr8.Close()
                    Else
                        For m = 56 To 63
                            For n = 0 To 95

                                Couleur = Imagetelecharger.GetPixel(n, m)
                                RMS = CStr(Couleur.R) + CStr(Couleur.G) + CStr(Couleur.B)

                                If RMS = "255255255" Then
                                    tab8(n, m) = 0
                                ElseIf RMS <> "255255255" Then
                                    tab8(n, m) = 1
                                End If
                            Next
                        Next
                        m = 56
                        n = 0
                        Do Until n = 96
                            resultat = tab8(n, 56) + tab8(n, 57) * 2 + tab8(n, 58) * 4 + tab8(n, 59) * 8 + tab8(n, 60) * 16 + tab8(n, 61) * 32 + tab8(n, 62) * 64 + tab8(n, 63) * 128
                            RMS = Hex(resultat)
                            tableau8(n) = RMS
                            If RMS.Length = 2 Then
                                Sr8.Write(RMS)
                            Else
                                Sr8.Write("0" + RMS)
                            End If
                            n = n + 1
                        Loop
                        Sr8.WriteLine()

                        Sr8.Close()
                    End If
                    End Using
                    'envoie des tableaux à la vitrine lcd
                    If port.Text = "COM1" Then
                        PortSelectionné = 1
                    ElseIf port.Text = "COM2" Then
                        PortSelectionné = 2
                    ElseIf port.Text = "COM3" Then
                        PortSelectionné = 3
                    ElseIf port.Text = "COM4" Then
                        PortSelectionné = 4
                    End If

                    ' The port number and settings are applied again before each image's exchange,
                    ' using the same COM1 to COM4 mapping as at the start.
                    MSComm1.CommPort = PortSelectionné
                    MSComm1.Settings = "38400,N,8,1"
                    ' This inner Try covers only the serial exchange for one image. An exception
                    ' here drains the input buffer, shows the port message and lets the loop go on
                    ' to the next image number.
                    Try
                        'appel pour ouvrir le port en mode message
                        MSComm1.PortOpen = True
                        ' The display must answer "connect" with the same word followed by a
                        ' carriage return, and the reply is checked for an exact match below.
                        MSComm1.Output = "connect"
                        Dim reponse1 As String = ""
                        Dim t As Int32 = 0
                        Dim old1 As Date = Now
                        ' Elapsed seconds are measured from old1 on each pass, and characters read
                        ' in each pass are appended, so a reply that arrives in pieces is still
                        ' assembled. With Option Strict Off, InStr's position and the Boolean are
                        ' combined by a bitwise Or. A found CR gives a non-zero position and t >
                        ' 10 turns True into −1, so either condition ends the loop.
                        Do
                            Application.DoEvents()  ' en attente de la reponse "connect ok" avec un timer à 10s 
                            t = DateDiff(DateInterval.Second, old1, Now)
                            reponse1 = reponse1 & MSComm1.Input
                        Loop Until InStr(reponse1, vbCr) Or (t > 10)
                        ' On a timeout, the handler drains the input buffer, closes the port and
                        ' uses Exit For to abandon every remaining image, not only this one.
                        If t > 10 Then     'au bout de 10 secondes
                            MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                            ' Comparing InBufferCount with Nothing compares it with 0, the default
                            ' Integer. The loop therefore reads Input until the receive buffer is
                            ' empty before the port is closed.
                            Do Until MSComm1.InBufferCount = Nothing
                                Dim Trame As String
                                Trame = Trame + MSComm1.Input
                            Loop
                            MSComm1.PortOpen = False
                            Exit For
                        End If
                        ' Any extra character before the CR, or anything read after it in the same
                        ' pass, fails this exact test and leads to the cable message in the Else.
                        If reponse1 = "connect" & vbCr Then
                            ' The image number is sent with two digits: k = 5 gives "trame__05w00"
                            ' and k = 12 gives "trame__12w00". The w00 header carries no data and
                            ' only opens the image.
                            If k < 10 Then
                                MSComm1.Output = "trame" & "_" & "_" & "0" & CStr(k) & "w" & "00"
                            Else
                                MSComm1.Output = "trame" & "_" & "_" & CStr(k) & "w" & "00"
                            End If

                            ' reponse2, tt and oldt are reused for all nine header echoes, and
                            ' each wait resets them before it starts.
                            Dim reponse2 As String = ""
                            Dim tt As Int32 = 0
                            Dim oldt As Date = Now
                            Do
                                Application.DoEvents()  ' en attente de la reponse "contact_ok" avec un timer à 10s 
                                tt = DateDiff(DateInterval.Second, oldt, Now)
                                reponse2 = reponse2 & MSComm1.Input
                            Loop Until InStr(reponse2, vbCr) Or (tt > 10)
                            ' A missing echo of the opening header ends the whole run, just as a
                            ' connect timeout does.
                            If tt > 10 Then     'au bout de 10 secondes
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If
                            ' The echo is accepted with or without the leading zero, so for k = 5
                            ' both "trame__5w00" and "trame__05w00" followed by CR pass.
                            If reponse2 = ("trame" & "_" & "_" & CStr(k) & "w" & "00" & vbCr) Or (reponse2 = ("trame" & "_" & "_" & "0" & CStr(k) & "w" & "00" & vbCr)) Then
                                ' After the w00 echo, band 1 is sent as a w10 header, then one
                                ' two-character hex string per column as separate Output writes,
                                ' then CRLF. For k = 5 and a 128-pixel-wide image, that is
                                ' "trame__05w10", 128 pairs, and CRLF.
                                Attente(100)
                                If k < 10 Then
                                    MSComm1.Output = "trame__0" & CStr(k) & "w" & 1 & "0"
                                Else
                                    MSComm1.Output = "trame__" & CStr(k) & "w" & 1 & "0"
                                End If

                                ' The same width test as in the encoding is used, so the number of
                                ' pairs sent, 128 or 96, matches what tableau1 holds.
                                If Imagetelecharger.Width = 128 Then
                                    For a As Integer = 0 To 127
                                        ' tableau1 stores Hex text without padding, so the leading
                                        ' zero is added again here, exactly as in the band file.
                                        If tableau1(a).Length = 2 Then
                                            MSComm1.Output = tableau1(a)
                                        Else
                                            MSComm1.Output = "0" + tableau1(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                Else
                                    For a As Integer = 0 To 95
                                        If tableau1(a).Length = 2 Then
                                            MSComm1.Output = tableau1(a)
                                        Else
                                            MSComm1.Output = "0" + tableau1(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                End If
                            Else
                                ' Unlike a timeout, a wrong echo drops only this image. The buffer
                                ' is drained, the port closed, and Continue For goes on to the
                                ' next image number.
                                MsgBox("problème de communication")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' The display is expected to echo only the header just sent, not the
                            ' data. This wait therefore looks for the w10 header back before band
                            ' 2 is sent.
                            reponse2 = ""
                            tt = 0
                            oldt = Now
                            Do
                                Application.DoEvents()  ' en attente de la reponse "contact_ok" avec un timer à 10s 
                                tt = DateDiff(DateInterval.Second, oldt, Now)
                                reponse2 = reponse2 & MSComm1.Input
                            Loop Until InStr(reponse2, vbCr) Or (tt > 10)
                            ' A timeout after any band header ends the run for all images that
                            ' remain.
                            If tt > 10 Then     'au bout de 10 secondes
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If
                            ' Band 2 follows only after the w10 echo, again in either the
                            ' one-digit or two-digit form of k.
                            If reponse2 = ("trame" & "_" & "_" & CStr(k) & "w" & "10" & vbCr) Or (reponse2 = ("trame" & "_" & "_" & "0" & CStr(k) & "w" & "10" & vbCr)) Then
                                Attente(100)
                                If k < 10 Then
                                    MSComm1.Output = "trame__0" & CStr(k) & "w" & 2 & "0"
                                Else
                                    MSComm1.Output = "trame__" & CStr(k) & "w" & 2 & "0"
                                End If

                                ' tableau2 holds rows 8 to 15, sent after the w20 header with the
                                ' same column count as the encoding.
                                If Imagetelecharger.Width = 128 Then
                                    For a As Integer = 0 To 127
                                        If tableau2(a).Length = 2 Then
                                            MSComm1.Output = tableau2(a)
                                        Else
                                            MSComm1.Output = "0" + tableau2(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                Else
                                    For a As Integer = 0 To 95
                                        If tableau2(a).Length = 2 Then
                                            MSComm1.Output = tableau2(a)
                                        Else
                                            MSComm1.Output = "0" + tableau2(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                End If
                            Else
                                ' A mismatched echo at this stage leaves band 1 already sent for
                                ' this image. The handler still moves on to the next number.
                                MsgBox("problème de communication")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' The next wait expects the w20 header back before band 3 is sent.
                            reponse2 = ""
                            tt = 0
                            oldt = Now
                            Do
                                Application.DoEvents()  ' en attente de la reponse "contact_ok" avec un timer à 10s 
                                tt = DateDiff(DateInterval.Second, oldt, Now)
                                reponse2 = reponse2 & MSComm1.Input
                            Loop Until InStr(reponse2, vbCr) Or (tt > 10)
                            If tt > 10 Then     'au bout de 10 secondes
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If
                            ' Band 3 follows the w20 echo, under the header ending in w30.
                            If reponse2 = ("trame" & "_" & "_" & CStr(k) & "w" & "20" & vbCr) Or (reponse2 = ("trame" & "_" & "_" & "0" & CStr(k) & "w" & "20" & vbCr)) Then
                                Attente(100)
                                If k < 10 Then
                                    MSComm1.Output = "trame__0" & CStr(k) & "w" & 3 & "0"
                                Else
                                    MSComm1.Output = "trame__" & CStr(k) & "w" & 3 & "0"
                                End If

                                ' tableau3 holds rows 16 to 23, padded to two characters per
                                ' column as they are sent.
                                If Imagetelecharger.Width = 128 Then
                                    For a As Integer = 0 To 127
                                        If tableau3(a).Length = 2 Then
                                            MSComm1.Output = tableau3(a)
                                        Else
                                            MSComm1.Output = "0" + tableau3(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                Else
                                    For a As Integer = 0 To 95
                                        If tableau3(a).Length = 2 Then
                                            MSComm1.Output = tableau3(a)
                                        Else
                                            MSComm1.Output = "0" + tableau3(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                End If
                            Else
                                MsgBox("problème de communication")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' The next wait expects the w30 header back before band 4 is sent.
                            reponse2 = ""
                            tt = 0
                            oldt = Now
                            Do
                                Application.DoEvents()  ' en attente de la reponse "contact_ok" avec un timer à 10s 
                                tt = DateDiff(DateInterval.Second, oldt, Now)
                                reponse2 = reponse2 & MSComm1.Input
                            Loop Until InStr(reponse2, vbCr) Or (tt > 10)
                            If tt > 10 Then     'au bout de 10 secondes
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If
                            ' Band 4 follows the w30 echo, under the header ending in w40.
                            If reponse2 = ("trame" & "_" & "_" & CStr(k) & "w" & "30" & vbCr) Or (reponse2 = ("trame" & "_" & "_" & "0" & CStr(k) & "w" & "30" & vbCr)) Then
                                Attente(100)
                                If k < 10 Then
                                    MSComm1.Output = "trame__0" & CStr(k) & "w" & 4 & "0"
                                Else
                                    MSComm1.Output = "trame__" & CStr(k) & "w" & 4 & "0"
                                End If

                                ' tableau4 holds rows 24 to 31. For example, a stored "F0" goes
                                ' out as is, while a stored "7" goes out as "07".
                                If Imagetelecharger.Width = 128 Then
                                    For a As Integer = 0 To 127
                                        If tableau4(a).Length = 2 Then
                                            MSComm1.Output = tableau4(a)
                                        Else
                                            MSComm1.Output = "0" + tableau4(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                Else
                                    For a As Integer = 0 To 95
                                        If tableau4(a).Length = 2 Then
                                            MSComm1.Output = tableau4(a)
                                        Else
                                            MSComm1.Output = "0" + tableau4(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                End If
                            Else
                                MsgBox("problème de communication")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' The next wait expects the w40 header back before band 5 is sent.
                            reponse2 = ""
                            tt = 0
                            oldt = Now
                            Do
                                Application.DoEvents()  ' en attente de la reponse "contact_ok" avec un timer à 10s 
                                tt = DateDiff(DateInterval.Second, oldt, Now)
                                reponse2 = reponse2 & MSComm1.Input
                            Loop Until InStr(reponse2, vbCr) Or (tt > 10)
                            If tt > 10 Then     'au bout de 10 secondes
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If
                            ' Band 5 follows the w40 echo, under the header ending in w50.
                            If reponse2 = ("trame" & "_" & "_" & CStr(k) & "w" & "40" & vbCr) Or (reponse2 = ("trame" & "_" & "_" & "0" & CStr(k) & "w" & "40" & vbCr)) Then
                                Attente(100)
                                If k < 10 Then
                                    MSComm1.Output = "trame__0" & CStr(k) & "w" & 5 & "0"
                                Else
                                    MSComm1.Output = "trame__" & CStr(k) & "w" & 5 & "0"
                                End If

                                ' tableau5 holds rows 32 to 39 of this image.
                                If Imagetelecharger.Width = 128 Then
                                    For a As Integer = 0 To 127
                                        If tableau5(a).Length = 2 Then
                                            MSComm1.Output = tableau5(a)
                                        Else
                                            MSComm1.Output = "0" + tableau5(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                Else
                                    For a As Integer = 0 To 95
                                        If tableau5(a).Length = 2 Then
                                            MSComm1.Output = tableau5(a)
                                        Else
                                            MSComm1.Output = "0" + tableau5(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                End If
                            Else
                                MsgBox("problème de communication")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' The next wait expects the w50 header back before band 6 is sent.
                            reponse2 = ""
                            tt = 0
                            oldt = Now
                            Do
                                Application.DoEvents()  ' en attente de la reponse "contact_ok" avec un timer à 10s 
                                tt = DateDiff(DateInterval.Second, oldt, Now)
                                reponse2 = reponse2 & MSComm1.Input
                            Loop Until InStr(reponse2, vbCr) Or (tt > 10)
                            If tt > 10 Then     'au bout de 10 secondes
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If
                            ' Band 6 follows the w50 echo, under the header ending in w60.
                            If reponse2 = ("trame" & "_" & "_" & CStr(k) & "w" & "50" & vbCr) Or (reponse2 = ("trame" & "_" & "_" & "0" & CStr(k) & "w" & "50" & vbCr)) Then
                                Attente(100)
                                If k < 10 Then
                                    MSComm1.Output = "trame__0" & CStr(k) & "w" & 6 & "0"
                                Else
                                    MSComm1.Output = "trame__" & CStr(k) & "w" & 6 & "0"
                                End If

                                ' tableau6 holds rows 40 to 47 of this image.
                                If Imagetelecharger.Width = 128 Then
                                    For a As Integer = 0 To 127
                                        If tableau6(a).Length = 2 Then
                                            MSComm1.Output = tableau6(a)
                                        Else
                                            MSComm1.Output = "0" + tableau6(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                Else
                                    For a As Integer = 0 To 95
                                        If tableau6(a).Length = 2 Then
                                            MSComm1.Output = tableau6(a)
                                        Else
                                            MSComm1.Output = "0" + tableau6(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                End If
                            Else
                                MsgBox("problème de communication")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' The next wait expects the w60 header back before band 7 is sent.
                            reponse2 = ""
                            tt = 0
                            oldt = Now
                            Do
                                Application.DoEvents()  ' en attente de la reponse "contact_ok" avec un timer à 10s 
                                tt = DateDiff(DateInterval.Second, oldt, Now)
                                reponse2 = reponse2 & MSComm1.Input
                            Loop Until InStr(reponse2, vbCr) Or (tt > 10)
                            If tt > 10 Then     'au bout de 10 secondes
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If
                            ' Band 7 follows the w60 echo, under the header ending in w70.
                            If reponse2 = ("trame" & "_" & "_" & CStr(k) & "w" & "60" & vbCr) Or (reponse2 = ("trame" & "_" & "_" & "0" & CStr(k) & "w" & "60" & vbCr)) Then
                                Attente(100)
                                If k < 10 Then
                                    MSComm1.Output = "trame__0" & CStr(k) & "w" & 7 & "0"
                                Else
                                    MSComm1.Output = "trame__" & CStr(k) & "w" & 7 & "0"
                                End If

                                ' tableau7 holds rows 48 to 55 of this image.
                                If Imagetelecharger.Width = 128 Then
                                    For a As Integer = 0 To 127
                                        If tableau7(a).Length = 2 Then
                                            MSComm1.Output = tableau7(a)
                                        Else
                                            MSComm1.Output = "0" + tableau7(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                Else
                                    For a As Integer = 0 To 95
                                        If tableau7(a).Length = 2 Then
                                            MSComm1.Output = tableau7(a)
                                        Else
                                            MSComm1.Output = "0" + tableau7(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                End If
                            Else
                                MsgBox("problème de communication")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' The next wait expects the w70 header back before the last band is
                            ' sent.
                            reponse2 = ""
                            tt = 0
                            oldt = Now
                            Do
                                Application.DoEvents()  ' en attente de la reponse "contact_ok" avec un timer à 10s 
                                tt = DateDiff(DateInterval.Second, oldt, Now)
                                reponse2 = reponse2 & MSComm1.Input
                            Loop Until InStr(reponse2, vbCr) Or (tt > 10)
                            If tt > 10 Then     'au bout de 10 secondes
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If
                            ' Band 8 follows the w70 echo, under the header ending in w80.
                            If reponse2 = ("trame" & "_" & "_" & CStr(k) & "w" & "70" & vbCr) Or (reponse2 = ("trame" & "_" & "_" & "0" & CStr(k) & "w" & "70" & vbCr)) Then
                                Attente(100)
                                If k < 10 Then
                                    MSComm1.Output = "trame__0" & CStr(k) & "w" & 8 & "0"
                                Else
                                    MSComm1.Output = "trame__" & CStr(k) & "w" & 8 & "0"
                                End If

                                ' tableau8 holds rows 56 to 63, the last rows encoded for this
                                ' image.
                                If Imagetelecharger.Width = 128 Then
                                    For a As Integer = 0 To 127
                                        If tableau8(a).Length = 2 Then
                                            MSComm1.Output = tableau8(a)
                                        Else
                                            MSComm1.Output = "0" + tableau8(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                Else
                                    For a As Integer = 0 To 95
                                        If tableau8(a).Length = 2 Then
                                            MSComm1.Output = tableau8(a)
                                        Else
                                            MSComm1.Output = "0" + tableau8(a)
                                        End If
                                    Next
                                    MSComm1.Output = vbCrLf
                                End If
                            Else
                                MsgBox("problème de communication")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' This wait expects the w80 header back, which completes the nine
                            ' header echoes for the image.
                            reponse2 = ""
                            tt = 0
                            oldt = Now
                            Do
                                Application.DoEvents()  ' en attente de la reponse "contact_ok" avec un timer à 10s 
                                tt = DateDiff(DateInterval.Second, oldt, Now)
                                reponse2 = reponse2 & MSComm1.Input
                            Loop Until InStr(reponse2, vbCr) Or (tt > 10)
                            If tt > 10 Then     'au bout de 10 secondes
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                Do Until MSComm1.InBufferCount = Nothing
                                    Dim Trame As String
                                    Trame = Trame + MSComm1.Input
                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If
                            ' The echo of the band 8 header ends the image, and disconn follows.
                            ' A mismatching final echo shows no message; the Else only closes the port.
                            If reponse2 = ("trame" & "_" & "_" & CStr(k) & "w" & "80" & vbCr) Or (reponse2 = ("trame" & "_" & "_" & "0" & CStr(k) & "w" & "80" & vbCr)) Then
                                Attente(100)
                                ' The session for this image ends with "disconn", which the
                                ' display must echo exactly as "disconn" followed by CR.
                                MSComm1.Output = "disconn"
                                Dim reponse3 As String = ""
                                Dim t3 As Int32 = 0
                                Dim old3 As Date = Now
                                Do
                                    Application.DoEvents()  ' en attente de la reponse "disconn_ok" avec un timer à 10s 
                                    t3 = DateDiff(DateInterval.Second, old3, Now)
                                    reponse3 = reponse3 & MSComm1.Input
                                Loop Until InStr(reponse3, vbCr) Or (t3 > 10)
                                ' A timeout here shows the message and drains the buffer but does
                                ' not end the run. The comparison below then fails, shows the
                                ' disconnection message and closes the port, and the next image
                                ' still follows.
                                If t3 > 10 Then     'au bout de 10 secondes
                                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                                    Do Until MSComm1.InBufferCount = Nothing
                                        Dim Trame As String
                                        Trame = Trame + MSComm1.Input
                                    Loop
                                End If
                                ' Only an exact echo closes the port without a message. Either
                                ' way, the port is closed before the next image number.
                                If reponse3 = ("disconn" & vbCr) Then
                                    MSComm1.PortOpen = False
                                Else
                                    MsgBox("Problème de déconnexion")
                                    Do Until MSComm1.InBufferCount = Nothing
                                        Dim Trame As String
                                        Trame = Trame + MSComm1.Input
                                    Loop
                                    MSComm1.PortOpen = False
                                End If

                            Else
                                MSComm1.PortOpen = False
                            End If


                        Else
                            ' This branch is reached when the reply to "connect" was not exactly
                            ' "connect" and CR. After the port is closed, the loop continues with
                            ' the next image.
                            MsgBox("Vérifier que le câble série soit bien branché")
                            Do Until MSComm1.InBufferCount = Nothing
                                Dim Trame As String
                                Trame = Trame + MSComm1.Input
                            Loop
                            MSComm1.PortOpen = False
                        End If
                    Catch ex As Exception
                        ' Any exception in this image's exchange, for example the port failing to
                        ' open, is reported here and the next image number is tried. An
                        ' unavailable port can therefore produce this message once for every
                        ' bitmap that exists.
                        Do Until MSComm1.InBufferCount = Nothing
                            Dim Trame As String
                            Trame = Trame + MSComm1.Input
                        Loop
                        MsgBox("Veuillez vérifier que le port sélectionné est disponible")
                    End Try

                End If
            Next
            ' This point is reached after all 32 numbers or after an Exit For on a timeout, so the
            ' completion message is shown in both cases, after Attente(800).
            Attente(800)
            MsgBox("Traitement terminé")
        Catch ex As Exception
            ' This Catch handles failures outside the per-image serial Try, such as setting
            ' CommPort, deleting or creating a band file, or reading a pixel outside the image.
            ' The images that remain are not attempted.
            MsgBox("Veuillez vérifier que le port sélectionné est disponible")
        End Try

        ' Both Catch blocks fall through to here, so the controls are enabled again whether the
        ' run finished, timed out or failed.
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

        ' MenuItem9, MenuItem10, MenuItem4, MenuItem5 and MenuItem11 are enabled here as well,
        ' although the start of the handler does not disable them. The drawing tools hidden at the
        ' start stay hidden.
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
