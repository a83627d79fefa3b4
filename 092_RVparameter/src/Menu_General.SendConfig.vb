' Sends up to 32 profile images to an LCD display over a serial port, using one connect/disconnect
' session per image. For each index it picks the bitmap named by the profile's ImageType entry and
' turns each pixel into dark or white. It then packs every band of eight rows into one byte per
' column, giving eight pages that are written as hex text to eight fixed .bin files and kept in
' memory. Each page is sent under a trame__ header once the display has echoed the previous
' header. A timeout ends the whole run, while a wrong echo moves on to the next image.
Imports System.IO
Imports Microsoft.Win32.Registry
Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Thread


Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole transfer synchronously on the UI thread. The waits for the display pump UI
    ''' events through DoEvents, so a click during the transfer would otherwise be handled mid-run.
    ''' For that reason every control that could start another action is switched off first and
    ''' switched back on after the outer Try, on both the normal and the exception path.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click


        ' Many of these strings, such as ecr, ecr_temp, img, rep, rep_in and the REPONSE/reponse
        ' family, are only ever appended to while the receive buffer is drained after a step.
        ' Their text is not read afterwards; emptying the buffer is what matters.
        Dim buff, buff_in, REPONSE, rep, TRAME, IMAGE, identification, rep_in, Check_up, Check_DOWN, serial_number_, img, serial_number_0, serial_number_1, serial_number_2, serial_number_3, serial_number_m, ecr, ecr_temp, temp_serial_up, temp_serial_DOWN As String
        Dim REPONSE1, reponse2, reponse3, reponse4, reponse5, reponse6, reponse7, reponse07, reponse8, reponse9, reponse10, reponse11, reponse12, reponse13, reponse14, reponse15 As String
        ' Late-bound Objects. SAVEPOS holds the start time of each wait, tempo the whole seconds
        ' elapsed, and temp and iden the text gathered from the port until a carriage return
        ' arrives.
        Dim SAVEPOS, temp, tempo, iden As Object
        ' The image index, 1 to 32, used in bitmap file names, profile section names and every
        ' frame header.
        Dim i As Integer


        ' MenuItem4 itself is in this list, so the same transfer cannot be started a second time
        ' while this one is waiting inside DoEvents.
        downloadbuton.Enabled = False
        downloadbutontot.Enabled = False
        uploadbuton.Enabled = False
        importimage.Enabled = False
        openbuton.Enabled = False
        newbuton.Enabled = False
        editbuton.Enabled = False
        exitbuton.Enabled = False
        settingsbuton.Enabled = False
        policebutton.Enabled = False
        MenuItem1.Enabled = False
        MenuItem8.Enabled = False
        MenuItem13.Enabled = False
        MenuItem9.Enabled = False
        MenuItem10.Enabled = False
        MenuItem4.Enabled = False
        MenuItem5.Enabled = False
        MenuItem11.Enabled = False
        echange.Enabled = False
        ascenseur.Enabled = False
        ascensup.Enabled = False
        ascensdown.Enabled = False
        ' The drawing tools are hidden rather than disabled, and the closing block only sets
        ' Enabled back to True, so they remain hidden after the transfer.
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

        '------------------------------- Connexion -------------------------------
        Dim temp2, Ima, SAVEImage, fichier_image, tempo2, REP_COM, File_name_init, File_name0, File_name01, File_name02, File_name03, File_name_final, File_name_backup, File_name_backup1, File_name_backup2, File_name_backup3 As String
        ' One append-mode writer per page. They are declared outside the Try so that the outer
        ' Catch can close whichever of them were created before a failure.
        Dim Com21 As System.IO.StreamWriter
        Dim Com22 As System.IO.StreamWriter
        Dim Com23 As System.IO.StreamWriter
        Dim Com24 As System.IO.StreamWriter
        Dim Com25 As System.IO.StreamWriter
        Dim Com26 As System.IO.StreamWriter
        Dim Com27 As System.IO.StreamWriter
        Dim Com28 As System.IO.StreamWriter
        Dim DATA1(128, 64), DATA2(128, 64), DATA3(128, 64), DATA4(128, 64), DATA5(128, 64), DATA6(128, 64), DATA7(128, 64), DATA8(128, 64) As Integer
        Dim TL_bin1(128), TL_bin2(128), TL_bin3(128), TL_bin4(128), TL_bin5(128), TL_bin6(128), TL_bin7(128), TL_bin8(128) As String
        Dim Im As System.Drawing.Bitmap
        Dim Cl As System.Drawing.Color
        Dim rVal As Integer
        Dim value As String
        Dim X, Y As Integer
        Dim Com11, Com12, Com13, Com14, Com15, Com16, Com17, Com18 As String
        Dim result As String
        Dim iTemp As Integer
        Dim comparaison, sComparaison, fef, ibrut, jbrut, popo As String
        Dim A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, A15, A16, A17, A18 As String
        Dim sReponse, sReponse1, file2, result3, ACK1, outputmsg As String
        Dim stTemp0 As Object
        Dim sTempSave0 As Object
        Dim itimeOut0 As Object
        Dim j, f, r, m, j1 As Integer

        ' Outer Try: an exception while reading the profile, loading a bitmap or building pages
        ' ends the whole loop and lands in the outer Catch, because only the serial exchange has
        ' its own inner Try. An example is GetPixel on an image narrower than 96 or shorter than
        ' 64 pixels.
        Try

            '------------------------------- Port -------------------------------
            If port.Text = "COM1" Then
                ' Only COM1 to COM4 are mapped. Any other text in the port box leaves
                ' PortSelectionné at whatever value it already held.
                PortSelectionné = 1
            ElseIf port.Text = "COM2" Then
                PortSelectionné = 2
            ElseIf port.Text = "COM3" Then
                PortSelectionné = 3
            ElseIf port.Text = "COM4" Then
                PortSelectionné = 4
            End If

            ' The settings string means 38400 baud, no parity, 8 data bits and 1 stop bit. The
            ' same two assignments are repeated before each image's session.
            MSComm1.CommPort = PortSelectionné
            MSComm1.Settings = "38400,N,8,1"


            ' The loop always runs over indices 1 to 32. An index whose bitmap file does not exist
            ' is skipped without contacting the display.
            For i = 1 To 32


                '------------------------------- Nombre Image du profil -------------------------------
                Get_Private_Profile_String("General", "NbImage", 32, IMAGE, chemindossier.Text & "\RVConfigurator.ini")

                '------------------------------- image_type -------------------------------
                Get_Private_Profile_String("Image" & Trim(Str(i)), "ImageType", "T", TRAME, chemindossier.Text & "\RVConfigurator.ini")

                ' The profile reads above pass section, key, default, output variable and file
                ' path. For i = 5 the section is "Image5", because Trim removes the leading space
                ' Str puts before positive numbers. "T" is the default passed for ImageType.
                ' REP_COM becomes, for TRAME = "B", the text "B- 1": the first character, a dash,
                ' and the length with Str's leading space.
                REP_COM = Mid(TRAME, 1, 1) & "-" & Str(Len(TRAME))

                '------------------------------- Chemin Fichier Image -------------------------------
                If Trim(TRAME) = "B" Then
                    ' Only an ImageType of exactly "B" after trimming selects the plain <i>.bmp
                    ' name; every other value, including "T", selects Texte<i>.bmp. For i = 3 the
                    ' choice is between chemindossier\3.bmp and chemindossier\Texte3.bmp.
                    file2 = chemindossier.Text & "\" & i & ".bmp"
                    fichier_image = chemindossier.Text & "\" & i & "+.bmp"
                Else
                    file2 = chemindossier.Text & "\" & "Texte" & i & ".bmp"
                    fichier_image = chemindossier.Text & "\" & "Texte" & i & "+.bmp"
                End If

                File_name0 = chemindossier.Text & "\0.bmp"


                '------------------------------- Path -------------------------------
                File_name_backup = System.IO.Directory.GetCurrentDirectory


                ' When the file is absent nothing below runs for this index, so the .bin files
                ' keep the data of the previous image that was processed.
                If File.Exists(file2) Then

                    ' The picture box shows each image as it is processed, and its Image property
                    ' is also the bitmap that every page below is read from.
                    PictureBox1.Image = System.Drawing.Image.FromFile(file2)
                    ' Im still refers to the previous image's bitmap, which the line above has
                    ' just replaced in the picture box, so this releases it. On the first image
                    ' found, Im is Nothing and nothing is disposed.
                    If Im IsNot Nothing Then Im.Dispose()

                    ' These are fixed paths in the install folder, independent of chemindossier.
                    ' Pages 1 to 8 are written to tableau1.bin through tableau8.bin in that order,
                    ' through the variables File_name01 to File_name03, File_name_backup1 to
                    ' File_name_backup3, popo and fef.
                    File_name01 = "C:\Program Files\MELBENOR\RVConfigurator\tableau1.bin"
                    File_name02 = "C:\Program Files\MELBENOR\RVConfigurator\tableau2.bin"
                    File_name03 = "C:\Program Files\MELBENOR\RVConfigurator\tableau3.bin"

                    File_name_backup1 = "C:\Program Files\MELBENOR\RVConfigurator\tableau4.bin"
                    File_name_backup2 = "C:\Program Files\MELBENOR\RVConfigurator\tableau5.bin"
                    File_name_backup3 = "C:\Program Files\MELBENOR\RVConfigurator\tableau6.bin"

                    popo = "C:\Program Files\MELBENOR\RVConfigurator\tableau7.bin"
                    fef = "C:\Program Files\MELBENOR\RVConfigurator\tableau8.bin"

                    '--- suppression des fichiers images ------------------------------------------
                    System.IO.File.Delete(File_name01)
                    ' Deleting first means each append-mode writer below starts an empty file, so
                    ' each .bin file ends up holding a single hex line for the most recent image.
                    ' File.Delete does not throw when the file is already absent.
                    System.IO.File.Delete(File_name02)
                    System.IO.File.Delete(File_name03)

                    System.IO.File.Delete(File_name_backup1)
                    System.IO.File.Delete(File_name_backup2)
                    System.IO.File.Delete(File_name_backup3)
                    System.IO.File.Delete(popo)
                    System.IO.File.Delete(fef)
                    '--- Byte page1 ------------------------------------------
                    Dim FB1(128, 64), hex1(128) As Integer
                    Dim binaire1(128) As String
                    ' True opens the file in append mode. Combined with the deletes above, the
                    ' page is always written into a fresh file.
                    Com21 = New System.IO.StreamWriter(File_name01, True)

                    ' Im is taken from the picture box again for every page; it is the same bitmap
                    ' each time.
                    Im = PictureBox1.Image

                    ' An image exactly 128 pixels wide gives 128 columns. Any other width is
                    ' handled as 96 columns: a wider image is cut to its first 96 columns, and a
                    ' narrower one makes GetPixel throw.
                    If Im.Width = 128 Then

                        ' Page 1 is the band of rows 0 to 7. Across the eight pages, bands of
                        ' eight rows cover rows 0 to 63.
                        For Y = 0 To 7 Step 1
                            For X = 0 To 127 Step 1

                                ' GetPixel takes column then row, so each column of the band is
                                ' read row by row.
                                Cl = Im.GetPixel(X, Y)

                                ' The colour becomes the decimal R, G and B values run together,
                                ' so only pure white gives "255255255". Alpha is ignored, and any
                                ' other colour, however light, counts as dark (1).
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB1(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB1(X, Y) = 1
                                End If

                            Next X
                        Next Y

                        Y = 0
                        For X = 0 To 127 Step 1
                            ' Packs one column of the band into a byte, with the band's top row as
                            ' bit 0 and its bottom row as bit 7. For example, only rows 0 and 3
                            ' dark gives 1 + 8 = 9; only row 7 dark gives 128; all dark gives 255;
                            ' all white gives 0.
                            rVal = FB1(X, 0) + FB1(X, 1) * 2 + FB1(X, 2) * 4 + FB1(X, 3) * 8 + FB1(X, 4) * 16 + FB1(X, 5) * 32 + FB1(X, 6) * 64 + FB1(X, 7) * 128

                            ' For 0–255, Hex gives one or two uppercase digits: 9 becomes "9" and
                            ' 128 becomes "80". The unpadded text is kept in binaire1 and padded
                            ' again when the page is sent.
                            value = Hex(rVal)
                            binaire1(X) = value

                            ' Pads single digits so every column is exactly two characters, with 9
                            ' written as "09". A 128-column page is therefore a 256-character
                            ' line, and a 96-column page is 192 characters.
                            If value.Length = 2 Then
                                Com21.Write(value)

                            Else
                                Com21.Write("0" & value)

                            End If
                        Next X
                        ' Ends the page's single line and closes the file before the next page
                        ' opens its own writer.
                        Com21.WriteLine()
                        Com21.Close()

                    Else
                        For Y = 0 To 7 Step 1
                            For X = 0 To 95 Step 1

                                Cl = Im.GetPixel(X, Y)

                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB1(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB1(X, Y) = 1
                                End If

                            Next X
                        Next Y

                        Y = 0
                        For X = 0 To 95 Step 1
                            rVal = FB1(X, 0) + FB1(X, 1) * 2 + FB1(X, 2) * 4 + FB1(X, 3) * 8 + FB1(X, 4) * 16 + FB1(X, 5) * 32 + FB1(X, 6) * 64 + FB1(X, 7) * 128

                            value = Hex(rVal)
                            binaire1(X) = value

                            If value.Length = 2 Then
                                Com21.Write(value)

                            Else
                                Com21.Write("0" & value)

                            End If
                        Next X
                        Com21.WriteLine()
                        Com21.Close()

                    End If
                    '--- Page 2 ------------------------------------------
                    Dim FB2(128, 64), hex2(128) As Integer
                    Dim binaire2(128) As String
                    ' Page 2 takes rows 8 to 15 and goes to tableau2.bin. The bit weights restart
                    ' at 1 for the band's first row.
                    Com22 = New System.IO.StreamWriter(File_name02, True)

                    Im = PictureBox1.Image

                    If Im.Width = 128 Then

                        For Y = 8 To 15 Step 1
                            For X = 0 To 127 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB2(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB2(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 0
                        For X = 0 To 127 Step 1
                            ' Row 8 is bit 0 and row 15 is bit 7. For example, only rows 8 and 15
                            ' dark gives 1 + 128 = 129, hex "81".
                            rVal = FB2(X, 8) + FB2(X, 9) * 2 + FB2(X, 10) * 4 + FB2(X, 11) * 8 + FB2(X, 12) * 16 + FB2(X, 13) * 32 + FB2(X, 14) * 64 + FB2(X, 15) * 128

                            value = Hex(rVal)
                            binaire2(X) = value

                            If value.Length = 2 Then
                                Com22.Write(value)

                            Else
                                Com22.Write("0" & value)

                            End If
                        Next X
                        Com22.WriteLine()
                        Com22.Close()

                    Else
                        ' The 96-column variant of page 2 reads rows 8 to 15 of columns 0 to 95.
                        For Y = 8 To 15 Step 1
                            For X = 0 To 95 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB2(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB2(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 0
                        For X = 0 To 95 Step 1
                            rVal = FB2(X, 8) + FB2(X, 9) * 2 + FB2(X, 10) * 4 + FB2(X, 11) * 8 + FB2(X, 12) * 16 + FB2(X, 13) * 32 + FB2(X, 14) * 64 + FB2(X, 15) * 128

                            value = Hex(rVal)
                            binaire2(X) = value

                            If value.Length = 2 Then
                                Com22.Write(value)

                            Else
                                Com22.Write("0" & value)

                            End If
                        Next X
                        Com22.WriteLine()
                        Com22.Close()

                    End If
                    '--- Page 3 ------------------------------------------
                    Dim FB3(128, 64), hex3(128) As Integer
                    Dim binaire3(128) As String
                    ' Page 3 takes rows 16 to 23 and goes to tableau3.bin.
                    Com23 = New System.IO.StreamWriter(File_name03, True)

                    Im = PictureBox1.Image

                    If Im.Width = 128 Then

                        For Y = 16 To 23 Step 1
                            For X = 0 To 127 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB3(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB3(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 16
                        For X = 0 To 127 Step 1
                            ' For example, only row 17 dark gives 2, which Hex renders as "2" and
                            ' the writer pads to "02".
                            rVal = FB3(X, 16) + FB3(X, 17) * 2 + FB3(X, 18) * 4 + FB3(X, 19) * 8 + FB3(X, 20) * 16 + FB3(X, 21) * 32 + FB3(X, 22) * 64 + FB3(X, 23) * 128

                            value = Hex(rVal)
                            binaire3(X) = value

                            If value.Length = 2 Then
                                Com23.Write(value)

                            Else
                                Com23.Write("0" & value)

                            End If
                        Next X
                        Com23.WriteLine()
                        Com23.Close()

                    Else
                        For Y = 16 To 23 Step 1
                            For X = 0 To 95 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB3(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB3(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 16
                        For X = 0 To 95 Step 1
                            rVal = FB3(X, 16) + FB3(X, 17) * 2 + FB3(X, 18) * 4 + FB3(X, 19) * 8 + FB3(X, 20) * 16 + FB3(X, 21) * 32 + FB3(X, 22) * 64 + FB3(X, 23) * 128

                            value = Hex(rVal)
                            binaire3(X) = value

                            If value.Length = 2 Then
                                Com23.Write(value)

                            Else
                                Com23.Write("0" & value)

                            End If
                        Next X
                        Com23.WriteLine()
                        Com23.Close()

                    End If
                    '--- Page 4 ------------------------------------------
                    Dim FB4(128, 64), hex4(128) As Integer
                    Dim binaire4(128) As String
                    ' Page 4 takes rows 24 to 31 and goes to tableau4.bin, whose path is held in
                    ' File_name_backup1.
                    Com24 = New System.IO.StreamWriter(File_name_backup1, True)

                    Im = PictureBox1.Image

                    If Im.Width = 128 Then

                        For Y = 24 To 31 Step 1
                            For X = 0 To 127 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB4(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB4(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 24
                        For X = 0 To 127 Step 1
                            ' Row 24 weighs 1 and row 31 weighs 128. For example, rows 24 and 25
                            ' dark gives 3, written as "03".
                            rVal = FB4(X, 24) + FB4(X, 25) * 2 + FB4(X, 26) * 4 + FB4(X, 27) * 8 + FB4(X, 28) * 16 + FB4(X, 29) * 32 + FB4(X, 30) * 64 + FB4(X, 31) * 128

                            value = Hex(rVal)
                            binaire4(X) = value

                            If value.Length = 2 Then
                                Com24.Write(value)

                            Else
                                Com24.Write("0" & value)

                            End If
                        Next X
                        Com24.WriteLine()
                        Com24.Close()

                    Else
                        For Y = 24 To 31 Step 1
                            For X = 0 To 95 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB4(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB4(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 24
                        For X = 0 To 95 Step 1
                            rVal = FB4(X, 24) + FB4(X, 25) * 2 + FB4(X, 26) * 4 + FB4(X, 27) * 8 + FB4(X, 28) * 16 + FB4(X, 29) * 32 + FB4(X, 30) * 64 + FB4(X, 31) * 128

                            value = Hex(rVal)
                            binaire4(X) = value

                            If value.Length = 2 Then
                                Com24.Write(value)

                            Else
                                Com24.Write("0" & value)

                            End If
                        Next X
                        Com24.WriteLine()
                        Com24.Close()

                    End If
                    '--- Page 5 ------------------------------------------
                    Dim FB5(128, 64), hex5(128) As Integer
                    Dim binaire5(128) As String
                    ' Page 5 takes rows 32 to 39 and goes to tableau5.bin through
                    ' File_name_backup2.
                    Com25 = New System.IO.StreamWriter(File_name_backup2, True)

                    Im = PictureBox1.Image

                    If Im.Width = 128 Then

                        For Y = 32 To 39 Step 1
                            For X = 0 To 127 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB5(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB5(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 32
                        For X = 0 To 127 Step 1
                            ' For example, rows 32 to 35 dark gives 1 + 2 + 4 + 8 = 15, which Hex
                            ' renders as "F" and the writer pads to "0F".
                            rVal = FB5(X, 32) + FB5(X, 33) * 2 + FB5(X, 34) * 4 + FB5(X, 35) * 8 + FB5(X, 36) * 16 + FB5(X, 37) * 32 + FB5(X, 38) * 64 + FB5(X, 39) * 128

                            value = Hex(rVal)
                            binaire5(X) = value

                            If value.Length = 2 Then
                                Com25.Write(value)

                            Else
                                Com25.Write("0" & value)

                            End If
                        Next X
                        Com25.WriteLine()
                        Com25.Close()

                    Else
                        For Y = 32 To 39 Step 1
                            For X = 0 To 95 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB5(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB5(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 32
                        For X = 0 To 95 Step 1
                            rVal = FB5(X, 32) + FB5(X, 33) * 2 + FB5(X, 34) * 4 + FB5(X, 35) * 8 + FB5(X, 36) * 16 + FB5(X, 37) * 32 + FB5(X, 38) * 64 + FB5(X, 39) * 128

                            value = Hex(rVal)
                            binaire5(X) = value

                            If value.Length = 2 Then
                                Com25.Write(value)

                            Else
                                Com25.Write("0" & value)

                            End If
                        Next X
                        Com25.WriteLine()
                        Com25.Close()

                    End If
                    '--- Page 6 ------------------------------------------
                    Dim FB6(128, 64), hex6(128) As Integer
                    Dim binaire6(128) As String
                    ' Page 6 takes rows 40 to 47 and goes to tableau6.bin through
                    ' File_name_backup3.
                    Com26 = New System.IO.StreamWriter(File_name_backup3, True)

                    Im = PictureBox1.Image

                    If Im.Width = 128 Then

                        For Y = 40 To 47 Step 1
                            For X = 0 To 127 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB6(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB6(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 40
                        For X = 0 To 127 Step 1
                            ' For example, rows 44 to 47 dark gives 16 + 32 + 64 + 128 = 240, hex
                            ' "F0", already two digits.
                            rVal = FB6(X, 40) + FB6(X, 41) * 2 + FB6(X, 42) * 4 + FB6(X, 43) * 8 + FB6(X, 44) * 16 + FB6(X, 45) * 32 + FB6(X, 46) * 64 + FB6(X, 47) * 128

                            value = Hex(rVal)
                            binaire6(X) = value

                            If value.Length = 2 Then
                                Com26.Write(value)

                            Else
                                Com26.Write("0" & value)

                            End If
                        Next X
                        Com26.WriteLine()
                        Com26.Close()

                    Else
                        For Y = 40 To 47 Step 1
                            For X = 0 To 95 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB6(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB6(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 40
                        For X = 0 To 95 Step 1
                            rVal = FB6(X, 40) + FB6(X, 41) * 2 + FB6(X, 42) * 4 + FB6(X, 43) * 8 + FB6(X, 44) * 16 + FB6(X, 45) * 32 + FB6(X, 46) * 64 + FB6(X, 47) * 128

                            value = Hex(rVal)
                            binaire6(X) = value

                            If value.Length = 2 Then
                                Com26.Write(value)

                            Else
                                Com26.Write("0" & value)

                            End If
                        Next X
                        Com26.WriteLine()
                        Com26.Close()

                    End If
                    '--- Page 7 ------------------------------------------
                    Dim FB7(128, 64), hex7(128) As Integer
                    Dim binaire7(128) As String
                    ' Page 7 takes rows 48 to 55 and goes to tableau7.bin through popo.
                    Com27 = New System.IO.StreamWriter(popo, True)

                    Im = PictureBox1.Image

                    If Im.Width = 128 Then

                        For Y = 48 To 55 Step 1
                            For X = 0 To 127 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB7(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB7(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 48
                        For X = 0 To 127 Step 1
                            ' For example, only row 54 dark gives 64, hex "40".
                            rVal = FB7(X, 48) + FB7(X, 49) * 2 + FB7(X, 50) * 4 + FB7(X, 51) * 8 + FB7(X, 52) * 16 + FB7(X, 53) * 32 + FB7(X, 54) * 64 + FB7(X, 55) * 128

                            value = Hex(rVal)
                            binaire7(X) = value

                            If value.Length = 2 Then
                                Com27.Write(value)

                            Else
                                Com27.Write("0" & value)

                            End If
                        Next X
                        Com27.WriteLine()
                        Com27.Close()

                    Else
                        For Y = 48 To 55 Step 1
                            For X = 0 To 95 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB7(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB7(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 48
                        For X = 0 To 95 Step 1
                            rVal = FB7(X, 48) + FB7(X, 49) * 2 + FB7(X, 50) * 4 + FB7(X, 51) * 8 + FB7(X, 52) * 16 + FB7(X, 53) * 32 + FB7(X, 54) * 64 + FB7(X, 55) * 128

                            value = Hex(rVal)
                            binaire7(X) = value

                            If value.Length = 2 Then
                                Com27.Write(value)

                            Else
                                Com27.Write("0" & value)

                            End If
                        Next X
                        Com27.WriteLine()
                        Com27.Close()

                    End If
                    '--- Page 8 ------------------------------------------
                    Dim FB8(128, 64), hex8(128) As Integer
                    Dim binaire8(128) As String
                    ' Page 8 takes rows 56 to 63 and goes to tableau8.bin through fef. Being the
                    ' last band, it requires the image to be at least 64 rows high.
                    Com28 = New System.IO.StreamWriter(fef, True)

                    Im = PictureBox1.Image

                    If Im.Width = 128 Then

                        For Y = 56 To 63 Step 1
                            For X = 0 To 127 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB8(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB8(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 56
                        For X = 0 To 127 Step 1
                            ' For example, only row 63 dark gives 128, hex "80", and a fully dark
                            ' column gives "FF".
                            rVal = FB8(X, 56) + FB8(X, 57) * 2 + FB8(X, 58) * 4 + FB8(X, 59) * 8 + FB8(X, 60) * 16 + FB8(X, 61) * 32 + FB8(X, 62) * 64 + FB8(X, 63) * 128

                            value = Hex(rVal)
                            binaire8(X) = value

                            If value.Length = 2 Then
                                Com28.Write(value)

                            Else
                                Com28.Write("0" & value)

                            End If
                        Next X
                        Com28.WriteLine()
                        Com28.Close()

                    Else
                        For Y = 56 To 63 Step 1
                            For X = 0 To 95 Step 1
                                Cl = Im.GetPixel(X, Y)
                                Ima = (Cl.R & Cl.G & Cl.B)

                                If Ima = "255255255" Then
                                    FB8(X, Y) = 0

                                ElseIf Ima <> "255255255" Then
                                    FB8(X, Y) = 1

                                End If
                            Next X
                        Next Y

                        Y = 56
                        For X = 0 To 95 Step 1
                            rVal = FB8(X, 56) + FB8(X, 57) * 2 + FB8(X, 58) * 4 + FB8(X, 59) * 8 + FB8(X, 60) * 16 + FB8(X, 61) * 32 + FB8(X, 62) * 64 + FB8(X, 63) * 128

                            value = Hex(rVal)
                            binaire8(X) = value

                            If value.Length = 2 Then
                                Com28.Write(value)

                            Else
                                Com28.Write("0" & value)

                            End If
                        Next X
                        Com28.WriteLine()
                        Com28.Close()

                    End If


                    ' The port box is not among the controls disabled at the start, so the port
                    ' chosen here for each image can differ from the one chosen before the loop.
                    If port.Text = "COM1" Then
                        PortSelectionné = 1
                    ElseIf port.Text = "COM2" Then
                        PortSelectionné = 2
                    ElseIf port.Text = "COM3" Then
                        PortSelectionné = 3
                    ElseIf port.Text = "COM4" Then
                        PortSelectionné = 4
                    End If

                    ' These are applied again before the port is opened for this image's session.
                    MSComm1.CommPort = PortSelectionné
                    MSComm1.Settings = "38400,N,8,1"

                    ' The inner Try covers only the serial exchange. An exception here, such as
                    ' the port not opening, shows a message, and the loop then continues with the
                    ' next image.
                    Try
                        '--------------------------------------------------------------
                        '--------- Gestion du téléchargement des images LCD --------- 
                        '--------------------------------------------------------------

                        '--------------------------------------------------------------
                        ' connexion de la carte en mode 3
                        '--------------------------------------------------------------
                        '----- Conectage  -----------------------------------------
                        MSComm1.PortOpen = True
                        ' The session opens with the text "connect". The display is expected to
                        ' echo it back followed by a carriage return.
                        MSComm1.Output = "connect"

                        ' intialise un timeout de 10 sec et attent une reponse de l'afficheur LED

                        temp = ""
                        ' Every wait in the exchange follows this pattern: clear the gathered
                        ' text, reset the counter, record the start time, then poll.
                        tempo = 0
                        SAVEPOS = Now

                        ' Polls without sleeping. DoEvents keeps the window responsive, and each
                        ' read of Input appends whatever bytes have arrived. InStr returns a
                        ' position that is combined with Or, so the loop stops at the first
                        ' carriage return or once more than 10 whole seconds have elapsed.
                        Do
                            System.Windows.Forms.Application.DoEvents()
                            ' DateDiff counts second boundaries crossed rather than exact time, so
                            ' "more than 10" fires somewhere between about 10 and 12 seconds after
                            ' SAVEPOS.
                            tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                            ' temp holds a String, so + joins the new bytes onto the text gathered
                            ' so far.
                            temp = temp + MSComm1.Input
                        Loop Until InStr(temp, Chr(13)) Or tempo > 10

                        ' A silent display ends the whole run, not just this image. After the
                        ' drain and close, Exit For leaves the image loop, later indices are not
                        ' attempted, and the closing message still appears.
                        If tempo > 10 Then
                            MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                            ' InBufferCount is used as a Boolean, so Input is read until no bytes
                            ' are waiting. This empties the receive buffer before the port is
                            ' closed.
                            Do While MSComm1.InBufferCount

                                ecr_temp = ecr_temp + MSComm1.Input

                            Loop


                            MSComm1.PortOpen = False

                            Exit For

                        End If

                        ' The comparison is exact. The text gathered up to and including the read
                        ' that brought the carriage return must be "connect" plus CR, with nothing
                        ' before or after it.
                        If temp = "connect" & Chr(13) Then

                            '----- Envoi de l'image sur l'afficheur LCD  -----------------

                            '--- Gestion de l'envoi de la page 1 de l'image ------------

                            ' Idendification du profile
                            If i < 10 Then

                                ' Announces the image with a two-digit index: i = 5 sends
                                ' "trame__05w00". The tail is "w", then the page number (0 for the
                                ' announcement), then "0".
                                MSComm1.Output = "trame__" & "0" & i & "w00"
                            Else

                                ' From 10 to 32 the index already has two digits; i = 12 sends
                                ' "trame__12w00".
                                MSComm1.Output = "trame__" & i & "w00"
                            End If

                            'intialise un timeout de 10 sec et attent une reponse de l'afficheur LED
                            iden = ""
                            ' iden gathers the reply to the announcement in the same way temp
                            ' gathered the reply to connect.
                            tempo = 0
                            SAVEPOS = Now

                            Do
                                System.Windows.Forms.Application.DoEvents()
                                tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                                iden = iden + MSComm1.Input
                            Loop Until InStr(iden, Chr(13)) Or tempo > 10

                            ' A timeout on the announcement also leaves the whole image loop after
                            ' the port is closed.
                            If tempo > 10 Then
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                                Do While MSComm1.InBufferCount

                                    ecr = ecr + MSComm1.Input

                                Loop

                                MSComm1.PortOpen = False
                                Exit For
                            End If


                            ' Accepts the echo with or without the leading zero. For i = 5, either
                            ' "trame__05w00" or "trame__5w00" followed by CR is accepted; for i of
                            ' 10 or more, both forms are the same string.
                            If iden = "trame__" & i & "w00" & Chr(13) Or iden = "trame__" & "0" & i & "w00" & Chr(13) Then

                                ' Attente is called with 100 after each acknowledged header,
                                ' before the next frame is written, and with 800 once the loop has
                                ' finished.
                                Attente(100)
                                If i < 10 Then
                                    ' Page 1 frame header: for i = 5 it is "trame__05w10". The
                                    ' page's hex digits are written straight after it with no
                                    ' separator, then CR LF.
                                    MSComm1.Output = "trame__" & "0" & i & "w" & 1 & "0"
                                Else
                                    MSComm1.Output = "trame__" & i & "w" & 1 & "0"
                                End If


                                ' This is the same width test as when packing, so the number of
                                ' columns sent matches the number filled in binaire1.
                                If Im.Width = 128 Then

                                    For j = 0 To 127 Step 1

                                        ' binaire1 holds the unpadded Hex text, so the zero is
                                        ' added again here and "9" goes out as "09". A 128-wide
                                        ' frame is 12 header characters, 256 hex characters and CR
                                        ' LF, 270 in all.
                                        If binaire1(j).Length = 2 Then

                                            MSComm1.Output = binaire1(j)
                                        Else

                                            MSComm1.Output = "0" & binaire1(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                    '------------------------------

                                Else
                                    ' A 96-wide frame is 12 header characters, 192 hex characters
                                    ' and CR LF, 206 in all.
                                    For j = 0 To 95 Step 1

                                        If binaire1(j).Length = 2 Then

                                            MSComm1.Output = binaire1(j)
                                        Else

                                            MSComm1.Output = "0" & binaire1(j)
                                        End If

                                    Next j
                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)


                                End If

                            Else
                                ' A wrong reply to the announcement skips only this image. The
                                ' port is drained and closed, and Continue For moves to the next
                                ' index, which opens the port again.
                                MsgBox("problème de communication")

                                Do While MSComm1.InBufferCount

                                    REPONSE = REPONSE + MSComm1.Input

                                Loop

                                MSComm1.PortOpen = False
                                Continue For

                            End If

                            ' Idendification du profile pour le renvoi du binaire de la page2

                            temp = ""
                            ' Waits for the display to echo the page 1 header. That echo acts as
                            ' the acknowledgement of page 1, and only after it is page 2 sent.
                            tempo = 0
                            SAVEPOS = Now

                            Do
                                System.Windows.Forms.Application.DoEvents()
                                tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                                temp = temp + MSComm1.Input
                            Loop Until InStr(temp, Chr(13)) Or tempo > 10

                            ' A timeout while waiting for a page acknowledgement also stops the
                            ' run. Later pages of this image and all later images are not sent.
                            If tempo > 10 Then
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                                Do While MSComm1.InBufferCount

                                    img = img + MSComm1.Input

                                Loop

                                MSComm1.PortOpen = False
                                Exit For
                            End If

                            ' The acknowledgement for page n is the header that carried page n;
                            ' for image 5, page 1 is acknowledged by "trame__05w10" plus CR. Once
                            ' it arrives, page 2 (rows 8–15) goes out under "w20".
                            If temp = "trame__" & i & "w10" & Chr(13) Or temp = "trame__" & "0" & i & "w10" & Chr(13) Then

                                Attente(100)
                                If i < 10 Then
                                    MSComm1.Output = "trame__" & "0" & i & "w" & 2 & "0"
                                Else
                                    MSComm1.Output = "trame__" & i & "w" & 2 & "0"
                                End If

                                '----- page 2
                                If Im.Width = 128 Then

                                    For j = 0 To 127 Step 1

                                        If binaire2(j).Length = 2 Then

                                            MSComm1.Output = binaire2(j)
                                        Else

                                            MSComm1.Output = "0" & binaire2(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                    '------------------------------

                                Else
                                    For j = 0 To 95 Step 1

                                        If binaire2(j).Length = 2 Then

                                            MSComm1.Output = binaire2(j)
                                        Else

                                            MSComm1.Output = "0" & binaire2(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                End If

                            Else
                                ' Any other reply drops the rest of this image, whose page 1 has
                                ' already gone out. Pages already sent are not resent, and the
                                ' loop moves to the next index.
                                MsgBox("problème de communication")

                                Do While MSComm1.InBufferCount

                                    REPONSE1 = REPONSE1 + MSComm1.Input

                                Loop

                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' Idendification du profile pour le renvoi du binaire de la page3
                            temp = ""
                            tempo = 0
                            SAVEPOS = Now

                            Do
                                System.Windows.Forms.Application.DoEvents()
                                tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                                temp = temp + MSComm1.Input
                            Loop Until InStr(temp, Chr(13)) Or tempo > 10

                            If tempo > 10 Then
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                                Do While MSComm1.InBufferCount

                                    reponse2 = reponse2 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False
                                Exit For
                            End If

                            ' Page 2 is acknowledged by its "w20" echo, so page 3 (rows 16–23)
                            ' follows under "w30".
                            If temp = "trame__" & i & "w20" & Chr(13) Or temp = "trame__" & "0" & i & "w20" & Chr(13) Then

                                Attente(100)
                                If i < 10 Then
                                    MSComm1.Output = "trame__" & "0" & i & "w" & 3 & "0"
                                Else
                                    MSComm1.Output = "trame__" & i & "w" & 3 & "0"
                                End If
                                '------------------------------
                                '----- page 3
                                If Im.Width = 128 Then

                                    For j = 0 To 127 Step 1

                                        If binaire3(j).Length = 2 Then

                                            MSComm1.Output = binaire3(j)
                                        Else

                                            MSComm1.Output = "0" & binaire3(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                    '------------------------------

                                Else
                                    For j = 0 To 95 Step 1

                                        If binaire3(j).Length = 2 Then

                                            MSComm1.Output = binaire3(j)
                                        Else

                                            MSComm1.Output = "0" & binaire3(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                End If

                            Else
                                ' A wrong page 2 acknowledgement ends this image's session with
                                ' pages 1 and 2 already sent.
                                MsgBox("problème de communication")

                                Do While MSComm1.InBufferCount

                                    reponse3 = reponse3 + MSComm1.Input

                                Loop

                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' Idendification du profile pour le renvoi du binaire ligne de la page4
                            temp = ""
                            tempo = 0
                            SAVEPOS = Now

                            Do
                                System.Windows.Forms.Application.DoEvents()
                                tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                                temp = temp + MSComm1.Input
                            Loop Until InStr(temp, Chr(13)) Or tempo > 10

                            ' After page 3 as well, a timeout closes the port and leaves the loop
                            ' rather than moving on.
                            If tempo > 10 Then
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                                Do While MSComm1.InBufferCount

                                    reponse4 = reponse4 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False

                                Exit For
                            End If

                            ' Page 3 is acknowledged by "w30", so page 4 (rows 24–31) goes out
                            ' under "w40".
                            If temp = "trame__" & i & "w30" & Chr(13) Or temp = "trame__" & "0" & i & "w30" & Chr(13) Then

                                Attente(100)
                                If i < 10 Then
                                    MSComm1.Output = "trame__" & "0" & i & "w" & 4 & "0"
                                Else
                                    MSComm1.Output = "trame__" & i & "w" & 4 & "0"
                                End If

                                If Im.Width = 128 Then

                                    For j = 0 To 127 Step 1

                                        If binaire4(j).Length = 2 Then

                                            MSComm1.Output = binaire4(j)
                                        Else

                                            MSComm1.Output = "0" & binaire4(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                    '------------------------------

                                Else
                                    For j = 0 To 95 Step 1

                                        If binaire4(j).Length = 2 Then

                                            MSComm1.Output = binaire4(j)
                                        Else

                                            MSComm1.Output = "0" & binaire4(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                End If

                            Else
                                ' A wrong page 3 acknowledgement closes the port and continues
                                ' with the next index.
                                MsgBox("problème de communication")

                                Do While MSComm1.InBufferCount

                                    reponse5 = reponse5 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' Idendification du profile pour le renvoi du binaire ligne de la page5
                            temp = ""
                            tempo = 0
                            SAVEPOS = Now

                            Do
                                System.Windows.Forms.Application.DoEvents()
                                tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                                temp = temp + MSComm1.Input
                            Loop Until InStr(temp, Chr(13)) Or tempo > 10

                            If tempo > 10 Then
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                                Do While MSComm1.InBufferCount

                                    reponse6 = reponse6 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False

                                Exit For
                            End If

                            ' Page 4 is acknowledged by "w40", so page 5 (rows 32–39) goes out
                            ' under "w50".
                            If temp = "trame__" & i & "w40" & Chr(13) Or temp = "trame__" & "0" & i & "w40" & Chr(13) Then

                                Attente(100)
                                If i < 10 Then
                                    MSComm1.Output = "trame__" & "0" & i & "w" & 5 & "0"
                                Else
                                    MSComm1.Output = "trame__" & i & "w" & 5 & "0"
                                End If

                                If Im.Width = 128 Then

                                    For j = 0 To 127 Step 1

                                        If binaire5(j).Length = 2 Then

                                            MSComm1.Output = binaire5(j)
                                        Else

                                            MSComm1.Output = "0" & binaire5(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                    '------------------------------

                                Else
                                    For j = 0 To 95 Step 1

                                        If binaire5(j).Length = 2 Then

                                            MSComm1.Output = binaire5(j)
                                        Else

                                            MSComm1.Output = "0" & binaire5(j)
                                        End If

                                    Next j


                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) + Chr(&HA)
                                End If

                            Else
                                ' A wrong page 4 acknowledgement closes the port and continues
                                ' with the next index.
                                MsgBox("problème de communication")

                                Do While MSComm1.InBufferCount

                                    reponse7 = reponse7 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' Idendification du profile pour le renvoi du binaire ligne de la page6
                            temp = ""
                            tempo = 0
                            SAVEPOS = Now

                            Do
                                System.Windows.Forms.Application.DoEvents()
                                tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                                temp = temp + MSComm1.Input
                            Loop Until InStr(temp, Chr(13)) Or tempo > 10

                            If tempo > 10 Then
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                                Do While MSComm1.InBufferCount

                                    reponse07 = reponse07 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False

                                Exit For
                            End If

                            ' Page 5 is acknowledged by "w50", so page 6 (rows 40–47) goes out
                            ' under "w60".
                            If temp = "trame__" & i & "w50" & Chr(13) Or temp = "trame__" & "0" & i & "w50" & Chr(13) Then

                                Attente(100)
                                If i < 10 Then
                                    MSComm1.Output = "trame__" & "0" & i & "w" & 6 & "0"
                                Else
                                    MSComm1.Output = "trame__" & i & "w" & 6 & "0"
                                End If

                                If Im.Width = 128 Then

                                    For j = 0 To 127 Step 1

                                        If binaire6(j).Length = 2 Then

                                            MSComm1.Output = binaire6(j)
                                        Else

                                            MSComm1.Output = "0" & binaire6(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                    '------------------------------

                                Else
                                    For j = 0 To 95 Step 1

                                        If binaire6(j).Length = 2 Then

                                            MSComm1.Output = binaire6(j)
                                        Else

                                            MSComm1.Output = "0" & binaire6(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                End If

                            Else
                                ' A wrong page 5 acknowledgement closes the port and continues
                                ' with the next index.
                                MsgBox("problème de communication")

                                Do While MSComm1.InBufferCount

                                    reponse8 = reponse8 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False
                                Continue For

                            End If

                            ' Idendification du profile pour le renvoi du binaire ligne de la page7
                            temp = ""
                            tempo = 0
                            SAVEPOS = Now

                            Do
                                System.Windows.Forms.Application.DoEvents()
                                tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                                temp = temp + MSComm1.Input
                            Loop Until InStr(temp, Chr(13)) Or tempo > 10

                            If tempo > 10 Then
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                                Do While MSComm1.InBufferCount

                                    reponse9 = reponse9 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False

                                Exit For

                            End If

                            ' Page 6 is acknowledged by "w60", so page 7 (rows 48–55) goes out
                            ' under "w70".
                            If temp = "trame__" & i & "w60" & Chr(13) Or temp = "trame__" & "0" & i & "w60" & Chr(13) Then

                                Attente(100)
                                If i < 10 Then
                                    MSComm1.Output = "trame__" & "0" & i & "w" & 7 & "0"
                                Else
                                    MSComm1.Output = "trame__" & i & "w" & 7 & "0"
                                End If

                                If Im.Width = 128 Then

                                    For j = 0 To 127 Step 1

                                        If binaire7(j).Length = 2 Then

                                            MSComm1.Output = binaire7(j)
                                        Else

                                            MSComm1.Output = "0" & binaire7(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                    '------------------------------

                                Else
                                    For j = 0 To 95 Step 1

                                        If binaire7(j).Length = 2 Then

                                            MSComm1.Output = binaire7(j)
                                        Else

                                            MSComm1.Output = "0" & binaire7(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                End If

                            Else
                                ' A wrong page 6 acknowledgement closes the port and continues
                                ' with the next index.
                                MsgBox("problème de communication")

                                Do While MSComm1.InBufferCount

                                    reponse10 = reponse10 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False
                                Continue For
                            End If

                            ' Idendification du profile pour le renvoi du binaire ligne de la page8
                            temp = ""
                            tempo = 0
                            SAVEPOS = Now

                            Do
                                System.Windows.Forms.Application.DoEvents()
                                tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                                temp = temp + MSComm1.Input
                            Loop Until InStr(temp, Chr(13)) Or tempo > 10

                            If tempo > 10 Then
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                                Do While MSComm1.InBufferCount

                                    reponse11 = reponse11 + MSComm1.Input

                                Loop

                                MSComm1.PortOpen = False
                                Exit For
                            End If

                            ' Page 7 is acknowledged by "w70", so page 8 (rows 56–63), the last
                            ' data frame, goes out under "w80".
                            If temp = "trame__" & i & "w70" & Chr(13) Or temp = "trame__" & "0" & i & "w70" & Chr(13) Then

                                Attente(100)
                                If i < 10 Then
                                    MSComm1.Output = "trame__" & "0" & i & "w" & 8 & "0"
                                Else
                                    MSComm1.Output = "trame__" & i & "w" & 8 & "0"
                                End If

                                If Im.Width = 128 Then

                                    For j = 0 To 127 Step 1

                                        If binaire8(j).Length = 2 Then

                                            MSComm1.Output = binaire8(j)
                                        Else

                                            MSComm1.Output = "0" & binaire8(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                    '------------------------------

                                Else
                                    For j = 0 To 95 Step 1

                                        If binaire8(j).Length = 2 Then

                                            MSComm1.Output = binaire8(j)
                                        Else

                                            MSComm1.Output = "0" & binaire8(j)
                                        End If

                                    Next j

                                    'ajoute le change ligne de fin de trame

                                    MSComm1.Output = Chr(&HD) & Chr(&HA)
                                End If

                            Else
                                ' A wrong page 7 acknowledgement closes the port and continues
                                ' with the next index.
                                MsgBox("problème de communication")

                                Do While MSComm1.InBufferCount

                                    reponse14 = reponse14 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False
                                Continue For

                            End If

                            ' attente de l'acquittement de la page8 avant la déconnexion
                            temp = ""
                            ' Page 8 also needs its echo before the session is closed, so a
                            ' display that never confirms the last page still ends the run through
                            ' the timeout.
                            tempo = 0
                            SAVEPOS = Now

                            Do
                                System.Windows.Forms.Application.DoEvents()
                                tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                                temp = temp + MSComm1.Input
                            Loop Until InStr(temp, Chr(13)) Or tempo > 10

                            If tempo > 10 Then
                                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                                Do While MSComm1.InBufferCount

                                    reponse15 = reponse15 + MSComm1.Input

                                Loop

                                MSComm1.PortOpen = False
                                Exit For
                            End If

                            ' All eight pages are confirmed, so the session is closed with
                            ' "disconn", which the display is expected to echo followed by CR.
                            If temp = "trame__" & i & "w80" & Chr(13) Or temp = "trame__" & "0" & i & "w80" & Chr(13) Then
                                Attente(100)
                                MSComm1.Output = "disconn"

                                temp = ""
                                tempo = 0
                                SAVEPOS = Now

                                Do
                                    System.Windows.Forms.Application.DoEvents()
                                    tempo = DateDiff(DateInterval.Second, SAVEPOS, Now)
                                    temp = temp + MSComm1.Input
                                Loop Until InStr(temp, Chr(13)) Or tempo > 10

                                ' Unlike the earlier waits, this timeout neither closes the port
                                ' nor leaves the loop. temp then fails the check below, so the
                                ' port is closed there and a second message reports the disconnect
                                ' problem.
                                If tempo > 10 Then
                                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")

                                End If

                                ' l'afficheur ledus a finit de traiter l'information

                                If temp = "disconn" & Chr(13) Then

                                    ' This is the normal end of an image: leftovers are drained
                                    ' and the port is closed, and the next index starts a new
                                    ' session.
                                    Do While MSComm1.InBufferCount

                                        reponse12 = reponse12 + MSComm1.Input

                                    Loop

                                    ' on désactive le port de comm

                                    MSComm1.PortOpen = False

                                Else

                                    ' A wrong or missing disconnect echo still closes the port.
                                    ' The eight pages had already been acknowledged before disconn
                                    ' was sent.
                                    Do While MSComm1.InBufferCount

                                        reponse13 = reponse13 + MSComm1.Input

                                    Loop


                                    ' on désactive le port de comm

                                    MSComm1.PortOpen = False

                                    MsgBox("Problème de déconnexion")
                                End If

                            Else
                                ' Reached when the reply after page 8 is not the "w80" echo. No
                                ' disconn is sent, and the port is closed before the next index.
                                MsgBox("problème de communication")

                                Do While MSComm1.InBufferCount

                                    reponse15 = reponse15 + MSComm1.Input

                                Loop
                                MSComm1.PortOpen = False

                            End If

                        Else

                            ' Reached when the reply to "connect" arrived in time but was not the
                            ' exact echo. Unlike a timeout, the run then goes on with the next
                            ' image.
                            Do While MSComm1.InBufferCount

                                rep_in = rep_in + MSComm1.Input

                            Loop

                            MSComm1.PortOpen = False

                            MsgBox("Vérifier que le câble série soit bien branché")

                        End If


                    Catch ex As Exception

                        ' Inner Catch: drains the buffer and shows a message about the port. It
                        ' does not close the port, and the image loop goes on with the next index.
                        Do While MSComm1.InBufferCount

                            ecr = ecr + MSComm1.Input

                        Loop
                        MsgBox("Veuillez vérifier que le port sélectionné est disponible")

                    End Try

                End If

            Next i

            ' Runs whether the loop finished all 32 indices or left early through Exit For:
            ' Attente(800), a last drain, then the completion message.
            Attente(800)

            Do While MSComm1.InBufferCount

                rep = rep + MSComm1.Input

            Loop

            ' This message also appears after a timeout ended the run early, following that
            ' timeout's own message.
            MsgBox("Traitement terminé")

        Catch ex As Exception

            ' Outer Catch, for failures outside the serial exchange such as profile reading, image
            ' loading or page building. It closes any page writers that were created; closing a
            ' writer that is already closed does not throw.
            If Com21 IsNot Nothing Then Com21.Close()
            If Com22 IsNot Nothing Then Com22.Close()
            If Com23 IsNot Nothing Then Com23.Close()
            If Com24 IsNot Nothing Then Com24.Close()
            If Com25 IsNot Nothing Then Com25.Close()
            If Com26 IsNot Nothing Then Com26.Close()
            If Com27 IsNot Nothing Then Com27.Close()
            If Com28 IsNot Nothing Then Com28.Close()
            ' Empties the receive buffer in the same way as the other drains before the message is
            ' shown.
            Do While MSComm1.InBufferCount

                ecr_temp = ecr_temp + MSComm1.Input

            Loop
            ' The message names the port even when the exception came from an image file or from
            ' building a page.
            MsgBox("Veuillez vérifier que le port sélectionné est disponible")

        End Try


        ' Reached after either path of the outer Try, and re-enables every control that was
        ' disabled at the start, including this menu item.
        downloadbuton.Enabled = True
        downloadbutontot.Enabled = True
        uploadbuton.Enabled = True
        importimage.Enabled = True
        openbuton.Enabled = True
        newbuton.Enabled = True
        editbuton.Enabled = True
        exitbuton.Enabled = True
        settingsbuton.Enabled = True
        policebutton.Enabled = True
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

    End Sub


End Class
