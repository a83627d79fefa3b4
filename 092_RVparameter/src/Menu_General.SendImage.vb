' Sends the image chosen by the ascenseur control to a serial display when the menu item is
' clicked. The handler builds the file paths from chemindossier, the image number and CheckBox1,
' and shows them. Only when both files exist does it encode PictureBox1's image: the top 64 rows
' are split into eight bands of eight rows, each column of a band is packed into one byte, and the
' bytes are written as hex to one of eight tableau files and kept in a matching tabhex array. It
' then opens the chosen COM port and runs a lock-step exchange: connect, a header-only frame,
' eight frames each followed by one band's hex, then disconn. Each step waits up to about ten
' seconds for a CR-terminated echo before the next is sent.
Imports System
Imports System.Math
Imports System.Web
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Color
Imports Microsoft.VisualBasic
Imports System.runtime.interopservices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.IO.directory
Imports System.IO.Ports
Imports System.IO
Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole transfer on the UI thread. The wait loops call DoEvents, so the form keeps
    ''' handling input while the handler waits. The controls are disabled first, so a second click
    ''' cannot start a parallel exchange or change ascenseur.Value, which every frame header and
    ''' echo check rereads.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click


        ' Each of these strings only gathers what is left in the serial input buffer at one exit
        ' point of the exchange. Draining the buffer before closing keeps leftover bytes from
        ' being read as the echo in a later session.
        Dim param As String
        Dim paramom As String
        Dim paramack As String
        Dim param1 As String
        Dim param3 As String
        Dim param5 As String
        Dim param7 As String
        Dim param9 As String
        Dim param11 As String
        Dim param13 As String
        Dim param15 As String
        Dim param17 As String
        Dim param19 As String
        Dim param21 As String
        Dim param23 As String
        Dim param24 As String
        Dim param26 As String
        Dim param27 As String
        Dim param29 As String
        Dim param30 As String
        Dim param32 As String
        Dim param34 As String
        Dim param35 As String
        Dim param37 As String
        Dim param39 As String


        ' Disable everything that could start another transfer, load or edit an image, or move the
        ' image number while the exchange runs. The frame headers and echo comparisons below read
        ' ascenseur.Value each time, so it must stay fixed until the end.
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
        echange.Enabled = False
        ascenseur.Enabled = False
        ascensup.Enabled = False
        ascensdown.Enabled = False
        ' The drawing tools are hidden rather than disabled. The re-enabling block at the end does
        ' not show them again, so a send always leaves the editing tool strip hidden.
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


        ' nomcomplet is the plain bitmap whose pixels are encoded and sent. nomcompletTexte is its
        ' + variant, used only for the main preview. fond is the fallback background shown when
        ' either one is missing.
        Dim nomcomplet As String
        Dim nomcompletTexte As String
        Dim fond As String
        Dim chemin As String


        ' va lire le fichier sur le disque dur et le met dans des variables
        If (CheckBox1.Checked = False) Then
            ' Unchecked, image 3 maps to 3.bmp and 3+.bmp in the chemindossier folder. The number
            ' is used as is in file names, without the two-digit padding applied to the label and
            ' to the serial frames.
            nomcomplet = chemindossier.Text & "\" & ascenseur.Value & ".bmp"
            nomcompletTexte = chemindossier.Text & "\" & ascenseur.Value & "+.bmp"

        Else
            ' Checked, the same number selects the Texte-prefixed pair instead: image 3 gives
            ' Texte3.bmp and Texte3+.bmp.
            nomcomplet = chemindossier.Text & "\Texte" & ascenseur.Value & ".bmp"
            nomcompletTexte = chemindossier.Text & "\Texte" & ascenseur.Value & "+.bmp"
        End If
        ' 0.bmp in the same folder is the fallback. Image.FromFile throws if it is absent too, and
        ' this happens before the Try below, so the folder is expected to hold it.
        fond = chemindossier.Text & "\" & "0.bmp"

        chemin = Directory.GetCurrentDirectory

        ' The label always shows at least two digits: 7 gives Image 07 and 12 gives Image 12.
        ' Values of 100 or more print in full.
        If (ascenseur.Value < 10) Then
            Etage.Text = "Image 0" & ascenseur.Value

        Else
            Etage.Text = "Image " & ascenseur.Value

        End If

        ' Both files must exist. The + variant goes to the main preview and the plain file to
        ' PictureBox1, and only PictureBox1's image is scanned and sent below.
        If System.IO.File.Exists(nomcomplet) And System.IO.File.Exists(nomcompletTexte) Then
            ImagePrincipale.Image = Image.FromFile(nomcompletTexte)
            PictureBox1.Image = Image.FromFile(nomcomplet)

        Else
            ' With either file missing, both previews show the background, and the repeated test
            ' below skips the whole encoding and transfer.
            ImagePrincipale.Image = Image.FromFile(fond)
            PictureBox1.Image = Image.FromFile(fond)

        End If

        ' Same existence test as above. Everything up to its Else runs only when both files were
        ' found; otherwise only the remaining-input drain and the no-image message run.
        If (((System.IO.File.Exists(nomcomplet) = True) And (System.IO.File.Exists(nomcompletTexte) = True))) Then

            ' Eight output files in a fixed installation folder, one per eight-row band of the
            ' image. Band 1 holds rows 0 to 7, band 2 rows 8 to 15, and so on up to band 8 with
            ' rows 56 to 63.
            Dim fichierbin1 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableau1.bin"
            Dim fichierbin2 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableau2.bin"
            Dim fichierbin3 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableau3.bin"
            Dim fichierbin4 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableau4.bin"
            Dim fichierbin5 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableau5.bin"
            Dim fichierbin6 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableau6.bin"
            Dim fichierbin7 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableau7.bin"
            Dim fichierbin8 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableau8.bin"

            ' Each file is deleted before its writer opens it in append mode, so each file ends up
            ' holding only this run's single line. File.Delete does not throw for a missing file,
            ' but a missing folder or denied access raises an exception here, outside the Try.
            File.Delete(fichierbin1)
            File.Delete(fichierbin2)
            File.Delete(fichierbin3)
            File.Delete(fichierbin4)
            File.Delete(fichierbin5)
            File.Delete(fichierbin6)
            File.Delete(fichierbin7)
            File.Delete(fichierbin8)


            ' In every scanning loop balayage walks rows (the y coordinate) and balayaged walks
            ' columns (x). couleur is the decimal R, G and B values joined into one string for the
            ' white test.
            Dim p As Color
            Dim couleur As String
            Dim balayage As Integer
            Dim balayaged As Integer

            'PARTIE 1
            Dim tab1(128, 64) As Integer
            ' tab1 holds one 0 or 1 per pixel, indexed (column, row). VB bounds make it 129 by 65
            ' cells, enough for x up to 128 and y up to 64. tabhex keeps each column byte as
            ' unpadded Hex text for the send loop later.
            Dim tabhex(128) As String
            ' Decimalvalue is one packed column byte, always in the range 0 to 255 because eight
            ' 0/1 flags are weighted 1 to 128.
            Dim Decimalvalue As Integer
            Dim HexValue As String
            Dim bloc As System.IO.StreamWriter
            ' Append mode, but after the delete above this creates a fresh file. The writer is
            ' closed inside both width branches before band 2 starts.
            bloc = New System.IO.StreamWriter(fichierbin1, True)

            Dim Imageatxt As Bitmap
            ' Pixel reads need a Bitmap. The late-bound assignment relies on Image.FromFile
            ' returning a Bitmap for a .bmp file, and would fail with a cast error otherwise.
            Imageatxt = PictureBox1.Image

            ' A width of exactly 128 encodes 128 columns. Any other width is treated as 96
            ' columns, so such an image must be at least 96 pixels wide. Both branches read rows
            ' up to 63, and GetPixel throws for coordinates outside the bitmap.
            If (Imageatxt.Width = 128) Then

                For balayage = 0 To 7
                    For balayaged = 0 To 127

                        ' GetPixel takes (x, y), so the column counter comes first.
                        p = Imageatxt.GetPixel(balayaged, balayage)

                        ' The joined string equals 255255255 only for pure white. Each channel has
                        ' at most three digits, so nine digits force all three channels to be 255.
                        ' A near-white pixel such as 254,255,255 gives a different string.
                        couleur = p.R & p.G & p.B
                        ' White becomes 0 and every other colour, including light grey, becomes 1.
                        ' The ElseIf is the exact complement, so every cell of the band is
                        ' assigned.
                        If (couleur = "255255255") Then
                            tab1(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab1(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 0
                balayaged = 0
                For balayagee As Integer = 0 To 127
                    ' The band's top row is bit 0 and its bottom row is bit 7. A column whose rows
                    ' 0 and 3 are dark gives 1 + 8 = 9, and a fully dark column gives 255. Each
                    ' byte is therefore one vertical strip of eight pixels, and the 128 bytes run
                    ' left to right.
                    Decimalvalue = tab1(balayagee, 0) + (tab1(balayagee, 1) * 2) + (tab1(balayagee, 2) * 4) + (tab1(balayagee, 3) * 8) + (tab1(balayagee, 4) * 16) + (tab1(balayagee, 5) * 32) + (tab1(balayagee, 6) * 64) + (tab1(balayagee, 7) * 128)
                    ' Hex returns uppercase digits without a leading zero: 9 becomes 9 and 171
                    ' becomes AB.
                    HexValue = Hex(Decimalvalue)
                    tabhex(balayagee) = HexValue
                    ' Pad to exactly two characters, so 9 is stored as 09. A 128-wide band is then
                    ' a single 256-character line.
                    If (HexValue.Length = 2) Then
                        bloc.Write(HexValue)
                    Else
                        bloc.Write("0" & HexValue)
                    End If
                Next

                ' One line break ends the band, so each tableau file contains exactly one line of
                ' hex pairs.
                bloc.WriteLine()

                ' Closing flushes the writer and releases the file before the next band opens its
                ' own writer.
                bloc.Close()

            Else

                ' Same encoding over only 96 columns. The file line is 192 characters, and only
                ' tabhex entries 0 to 95 are filled, which matches the 96-column send loop later.
                For balayage = 0 To 7
                    For balayaged = 0 To 95

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab1(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab1(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 0
                balayaged = 0
                For balayagee As Integer = 0 To 95
                    ' Example for the narrow layout: if only row 7 of column 95 is dark, the value
                    ' is 128, written as 80.
                    Decimalvalue = tab1(balayagee, 0) + (tab1(balayagee, 1) * 2) + (tab1(balayagee, 2) * 4) + (tab1(balayagee, 3) * 8) + (tab1(balayagee, 4) * 16) + (tab1(balayagee, 5) * 32) + (tab1(balayagee, 6) * 64) + (tab1(balayagee, 7) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc.Write(HexValue)
                    Else
                        bloc.Write("0" & HexValue)
                    End If
                Next

                bloc.WriteLine()

                bloc.Close()

            End If

            'PARTIE 2
            Dim tab2(128, 64) As Integer
            ' Band 2 repeats the scheme for rows 8 to 15. tab2 is indexed by absolute row, so row
            ' 8 supplies bit 0 and row 15 supplies bit 7, worth 128.
            Dim tabhex2(128) As String
            Dim bloc2 As System.IO.StreamWriter
            ' Second file, deleted above, so this writer also starts empty.
            bloc2 = New System.IO.StreamWriter(fichierbin2, True)

            ' The same PictureBox1 image is reread for every band. Only the row range changes from
            ' band to band.
            Imageatxt = PictureBox1.Image

            If (Imageatxt.Width = 128) Then

                ' Rows 8 to 15 across all 128 columns.
                For balayage = 8 To 15
                    For balayaged = 0 To 127

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab2(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab2(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 0
                balayaged = 0

                For balayagee As Integer = 0 To 127

                    ' The weights restart at 1 for row 8. A column with rows 8 to 11 dark and 12
                    ' to 15 white gives 1 + 2 + 4 + 8 = 15, Hex F, written as 0F.
                    Decimalvalue = tab2(balayagee, 8) + (tab2(balayagee, 9) * 2) + (tab2(balayagee, 10) * 4) + (tab2(balayagee, 11) * 8) + (tab2(balayagee, 12) * 16) + (tab2(balayagee, 13) * 32) + (tab2(balayagee, 14) * 64) + (tab2(balayagee, 15) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex2(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc2.Write(HexValue)
                    Else
                        bloc2.Write("0" & HexValue)
                    End If

                Next

                bloc2.WriteLine()

                bloc2.Close()

            Else

                ' Rows 8 to 15 across 96 columns for any image not exactly 128 wide.
                For balayage = 8 To 15
                    For balayaged = 0 To 95

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab2(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab2(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 0
                balayaged = 0

                For balayagee As Integer = 0 To 95

                    ' Same packing as the wide branch. The result is 96 pairs on one line, in the
                    ' order of the columns.
                    Decimalvalue = tab2(balayagee, 8) + (tab2(balayagee, 9) * 2) + (tab2(balayagee, 10) * 4) + (tab2(balayagee, 11) * 8) + (tab2(balayagee, 12) * 16) + (tab2(balayagee, 13) * 32) + (tab2(balayagee, 14) * 64) + (tab2(balayagee, 15) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex2(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc2.Write(HexValue)
                    Else
                        bloc2.Write("0" & HexValue)
                    End If

                Next

                bloc2.WriteLine()

                bloc2.Close()

            End If

            'PARTIE3
            Dim tab3(128, 64) As Integer
            ' Band 3 covers rows 16 to 23, with row 16 as bit 0. tab3 and tabhex3 are separate
            ' arrays, so each band's data survives until its own frame is sent.
            Dim tabhex3(128) As String
            Dim bloc3 As System.IO.StreamWriter
            bloc3 = New System.IO.StreamWriter(fichierbin3, True)

            Imageatxt = PictureBox1.Image

            If (Imageatxt.Width = 128) Then

                ' Rows 16 to 23 across all 128 columns.
                For balayage = 16 To 23
                    For balayaged = 0 To 127

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab3(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab3(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 16
                balayaged = 0

                For balayagee As Integer = 0 To 127
                    ' A column with only rows 16 and 23 dark gives 1 + 128 = 129, Hex 81.
                    Decimalvalue = tab3(balayagee, 16) + (tab3(balayagee, 17) * 2) + (tab3(balayagee, 18) * 4) + (tab3(balayagee, 19) * 8) + (tab3(balayagee, 20) * 16) + (tab3(balayagee, 21) * 32) + (tab3(balayagee, 22) * 64) + (tab3(balayagee, 23) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex3(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc3.Write(HexValue)
                    Else
                        bloc3.Write("0" & HexValue)
                    End If
                Next

                bloc3.WriteLine()

                bloc3.Close()

            Else

                ' Narrow-image variant for rows 16 to 23.
                For balayage = 16 To 23
                    For balayaged = 0 To 95

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab3(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab3(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 16
                balayaged = 0

                For balayagee As Integer = 0 To 95
                    ' Same packing, 96 entries of tabhex3 filled.
                    Decimalvalue = tab3(balayagee, 16) + (tab3(balayagee, 17) * 2) + (tab3(balayagee, 18) * 4) + (tab3(balayagee, 19) * 8) + (tab3(balayagee, 20) * 16) + (tab3(balayagee, 21) * 32) + (tab3(balayagee, 22) * 64) + (tab3(balayagee, 23) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex3(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc3.Write(HexValue)
                    Else
                        bloc3.Write("0" & HexValue)
                    End If
                Next

                bloc3.WriteLine()

                bloc3.Close()

            End If
            'PARTIE 4
            Dim tab4(128, 64) As Integer
            ' Band 4 covers rows 24 to 31, with row 24 as bit 0 and row 31 as bit 7.
            Dim tabhex4(128) As String
            Dim bloc4 As System.IO.StreamWriter
            bloc4 = New System.IO.StreamWriter(fichierbin4, True)

            Imageatxt = PictureBox1.Image

            If (Imageatxt.Width = 128) Then

                ' Rows 24 to 31 across all 128 columns.
                For balayage = 24 To 31
                    For balayaged = 0 To 127

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab4(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab4(balayaged, balayage) = 1
                        End If

                    Next
                Next


                balayage = 24
                balayaged = 0

                For balayagee As Integer = 0 To 127
                    ' If rows 24 to 27 are white and rows 28 to 31 are dark, the value is 16 + 32
                    ' + 64 + 128 = 240, Hex F0.
                    Decimalvalue = tab4(balayagee, 24) + (tab4(balayagee, 25) * 2) + (tab4(balayagee, 26) * 4) + (tab4(balayagee, 27) * 8) + (tab4(balayagee, 28) * 16) + (tab4(balayagee, 29) * 32) + (tab4(balayagee, 30) * 64) + (tab4(balayagee, 31) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex4(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc4.Write(HexValue)
                    Else
                        bloc4.Write("0" & HexValue)
                    End If
                Next

                bloc4.WriteLine()

                bloc4.Close()

            Else

                ' Narrow-image variant for rows 24 to 31.
                For balayage = 24 To 31
                    For balayaged = 0 To 95

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab4(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab4(balayaged, balayage) = 1
                        End If

                    Next
                Next


                balayage = 24
                balayaged = 0

                For balayagee As Integer = 0 To 95
                    ' Same packing over 96 columns into tabhex4 and the fourth file.
                    Decimalvalue = tab4(balayagee, 24) + (tab4(balayagee, 25) * 2) + (tab4(balayagee, 26) * 4) + (tab4(balayagee, 27) * 8) + (tab4(balayagee, 28) * 16) + (tab4(balayagee, 29) * 32) + (tab4(balayagee, 30) * 64) + (tab4(balayagee, 31) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex4(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc4.Write(HexValue)
                    Else
                        bloc4.Write("0" & HexValue)
                    End If
                Next

                bloc4.WriteLine()

                bloc4.Close()
            End If

            'PARTIE 5
            Dim tab5(128, 64) As Integer
            ' Band 5 covers rows 32 to 39, the first band of the lower half of the 64-row area.
            Dim tabhex5(128) As String
            Dim bloc5 As System.IO.StreamWriter
            bloc5 = New System.IO.StreamWriter(fichierbin5, True)

            Imageatxt = PictureBox1.Image

            If (Imageatxt.Width = 128) Then

                ' Rows 32 to 39 across all 128 columns.
                For balayage = 32 To 39
                    For balayaged = 0 To 127

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab5(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab5(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 32
                balayaged = 0

                For balayagee As Integer = 0 To 127
                    ' If rows 32, 34, 36 and 38 are dark and the others are white, the value is 1
                    ' + 4 + 16 + 64 = 85, Hex 55.
                    Decimalvalue = tab5(balayagee, 32) + (tab5(balayagee, 33) * 2) + (tab5(balayagee, 34) * 4) + (tab5(balayagee, 35) * 8) + (tab5(balayagee, 36) * 16) + (tab5(balayagee, 37) * 32) + (tab5(balayagee, 38) * 64) + (tab5(balayagee, 39) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex5(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc5.Write(HexValue)
                    Else
                        bloc5.Write("0" & HexValue)
                    End If
                Next

                bloc5.WriteLine()

                bloc5.Close()

            Else

                ' Narrow-image variant for rows 32 to 39.
                For balayage = 32 To 39
                    For balayaged = 0 To 95

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab5(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab5(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 32
                balayaged = 0

                For balayagee As Integer = 0 To 95
                    ' Same packing over 96 columns into tabhex5 and the fifth file.
                    Decimalvalue = tab5(balayagee, 32) + (tab5(balayagee, 33) * 2) + (tab5(balayagee, 34) * 4) + (tab5(balayagee, 35) * 8) + (tab5(balayagee, 36) * 16) + (tab5(balayagee, 37) * 32) + (tab5(balayagee, 38) * 64) + (tab5(balayagee, 39) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex5(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc5.Write(HexValue)
                    Else
                        bloc5.Write("0" & HexValue)
                    End If
                Next

                bloc5.WriteLine()

                bloc5.Close()

            End If

            'PARTIE 6
            Dim tab6(128, 64) As Integer
            ' Band 6 covers rows 40 to 47, with row 40 as bit 0.
            Dim tabhex6(128) As String
            Dim bloc6 As System.IO.StreamWriter
            bloc6 = New System.IO.StreamWriter(fichierbin6, True)

            Imageatxt = PictureBox1.Image

            If (Imageatxt.Width = 128) Then

                ' Rows 40 to 47 across all 128 columns.
                For balayage = 40 To 47
                    For balayaged = 0 To 127

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab6(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab6(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 40
                balayaged = 0

                For balayagee As Integer = 0 To 127
                    ' If rows 41, 43, 45 and 47 are dark, the value is 2 + 8 + 32 + 128 = 170, Hex
                    ' AA.
                    Decimalvalue = tab6(balayagee, 40) + (tab6(balayagee, 41) * 2) + (tab6(balayagee, 42) * 4) + (tab6(balayagee, 43) * 8) + (tab6(balayagee, 44) * 16) + (tab6(balayagee, 45) * 32) + (tab6(balayagee, 46) * 64) + (tab6(balayagee, 47) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex6(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc6.Write(HexValue)
                    Else
                        bloc6.Write("0" & HexValue)
                    End If
                Next

                bloc6.WriteLine()

                bloc6.Close()

            Else

                ' Narrow-image variant for rows 40 to 47.
                For balayage = 40 To 47
                    For balayaged = 0 To 95

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab6(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab6(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 40
                balayaged = 0

                For balayagee As Integer = 0 To 95
                    ' Same packing over 96 columns into tabhex6 and the sixth file.
                    Decimalvalue = tab6(balayagee, 40) + (tab6(balayagee, 41) * 2) + (tab6(balayagee, 42) * 4) + (tab6(balayagee, 43) * 8) + (tab6(balayagee, 44) * 16) + (tab6(balayagee, 45) * 32) + (tab6(balayagee, 46) * 64) + (tab6(balayagee, 47) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex6(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc6.Write(HexValue)
                    Else
                        bloc6.Write("0" & HexValue)
                    End If
                Next

                bloc6.WriteLine()

                bloc6.Close()

            End If

            'PARTIE 7
            Dim tab7(128, 64) As Integer
            ' Band 7 covers rows 48 to 55, with row 48 as bit 0.
            Dim tabhex7(128) As String
            Dim bloc7 As System.IO.StreamWriter
            bloc7 = New System.IO.StreamWriter(fichierbin7, True)

            Imageatxt = PictureBox1.Image

            If (Imageatxt.Width = 128) Then

                ' Rows 48 to 55 across all 128 columns.
                For balayage = 48 To 55
                    For balayaged = 0 To 127

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab7(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab7(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 48
                balayaged = 0

                For balayagee As Integer = 0 To 127
                    ' A column with only row 54 dark gives 64, Hex 40.
                    Decimalvalue = tab7(balayagee, 48) + (tab7(balayagee, 49) * 2) + (tab7(balayagee, 50) * 4) + (tab7(balayagee, 51) * 8) + (tab7(balayagee, 52) * 16) + (tab7(balayagee, 53) * 32) + (tab7(balayagee, 54) * 64) + (tab7(balayagee, 55) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex7(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc7.Write(HexValue)
                    Else
                        bloc7.Write("0" & HexValue)
                    End If
                Next

                bloc7.WriteLine()

                bloc7.Close()

            Else

                ' Narrow-image variant for rows 48 to 55.
                For balayage = 48 To 55
                    For balayaged = 0 To 95

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab7(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab7(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 48
                balayaged = 0

                For balayagee As Integer = 0 To 95
                    ' Same packing over 96 columns into tabhex7 and the seventh file.
                    Decimalvalue = tab7(balayagee, 48) + (tab7(balayagee, 49) * 2) + (tab7(balayagee, 50) * 4) + (tab7(balayagee, 51) * 8) + (tab7(balayagee, 52) * 16) + (tab7(balayagee, 53) * 32) + (tab7(balayagee, 54) * 64) + (tab7(balayagee, 55) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex7(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc7.Write(HexValue)
                    Else
                        bloc7.Write("0" & HexValue)
                    End If
                Next

                bloc7.WriteLine()

                bloc7.Close()

            End If

            'PARTIE 8
            Dim tab8(128, 64) As Integer
            ' Band 8 covers rows 56 to 63, the last band. Rows from 64 down, if the image has any,
            ' are never read or sent.
            Dim tabhex8(128) As String
            Dim bloc8 As System.IO.StreamWriter
            bloc8 = New System.IO.StreamWriter(fichierbin8, True)

            Imageatxt = PictureBox1.Image

            If (Imageatxt.Width = 128) Then

                ' Rows 56 to 63 across all 128 columns.
                For balayage = 56 To 63
                    For balayaged = 0 To 127

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab8(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab8(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 56
                balayaged = 0

                For balayagee As Integer = 0 To 127
                    ' A fully white column gives 0, which Hex turns into the single character 0
                    ' and the padding turns into 00.
                    Decimalvalue = tab8(balayagee, 56) + (tab8(balayagee, 57) * 2) + (tab8(balayagee, 58) * 4) + (tab8(balayagee, 59) * 8) + (tab8(balayagee, 60) * 16) + (tab8(balayagee, 61) * 32) + (tab8(balayagee, 62) * 64) + (tab8(balayagee, 63) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex8(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc8.Write(HexValue)
                    Else
                        bloc8.Write("0" & HexValue)
                    End If
                Next

                bloc8.WriteLine()

                bloc8.Close()

            Else

                ' Narrow-image variant for rows 56 to 63.
                For balayage = 56 To 63
                    For balayaged = 0 To 95

                        p = Imageatxt.GetPixel(balayaged, balayage)

                        couleur = p.R & p.G & p.B
                        If (couleur = "255255255") Then
                            tab8(balayaged, balayage) = 0
                        ElseIf (couleur <> "255255255") Then
                            tab8(balayaged, balayage) = 1
                        End If

                    Next
                Next

                balayage = 56
                balayaged = 0

                For balayagee As Integer = 0 To 95
                    ' Same packing over 96 columns. After this block all eight files are closed
                    ' and all eight tabhex arrays are filled.
                    Decimalvalue = tab8(balayagee, 56) + (tab8(balayagee, 57) * 2) + (tab8(balayagee, 58) * 4) + (tab8(balayagee, 59) * 8) + (tab8(balayagee, 60) * 16) + (tab8(balayagee, 61) * 32) + (tab8(balayagee, 62) * 64) + (tab8(balayagee, 63) * 128)
                    HexValue = Hex(Decimalvalue)
                    tabhex8(balayagee) = HexValue
                    If (HexValue.Length = 2) Then
                        bloc8.Write(HexValue)
                    Else
                        bloc8.Write("0" & HexValue)
                    End If
                Next

                bloc8.WriteLine()

                bloc8.Close()

            End If


            ' Only the texts COM1 to COM4 are recognised. Any other text leaves PortSelectionné at
            ' whatever value it already held, and that port is then used.
            If port.Text = "COM1" Then

                PortSelectionné = 1

            ElseIf port.Text = "COM2" Then

                PortSelectionné = 2

            ElseIf port.Text = "COM3" Then

                PortSelectionné = 3

            ElseIf port.Text = "COM4" Then

                PortSelectionné = 4

            End If

            ' 38400 baud, no parity, eight data bits and one stop bit, written in the serial
            ' control's settings string format.
            MSComm1.CommPort = PortSelectionné : MSComm1.Settings = "38400,N,8,1"

            ' Everything from opening the port to the last reply is inside the Try. Any exception,
            ' for example a port already in use, goes to the Catch, which drains and closes the
            ' port.
            Try
                MSComm1.PortOpen = True
                ' The session opens with the bare word connect, without a terminator. The device
                ' is expected to answer with the same word followed by CR.
                MSComm1.Output = "connect"

                ' Typed Object, so the late-bound + joins the strings returned by Input. ti
                ' records the start time for the timeout.
                Dim donnee As Object = ""
                Dim tps As Object = 0
                Dim ti As Object = Now

                ' Poll until a CR appears or more than 10 second boundaries have passed since ti,
                ' which is somewhere between 10 and 11 real seconds. InStr gives the CR position
                ' or 0, and Or with the Boolean ends the loop when either holds. DoEvents keeps
                ' the form painting; there is no sleep, so the loop spins.
                Do
                    System.Windows.Forms.Application.DoEvents()
                    tps = DateDiff(DateInterval.Second, ti, Now)
                    donnee = donnee + MSComm1.Input
                Loop Until InStr(donnee, Chr(13)) Or tps > 10


                ' On timeout, warn about the display connection, drain any partial reply, close
                ' the port, and jump past every remaining frame.
                If tps > 10 Then

                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    While MSComm1.InBufferCount <> 0
                        paramom = paramom + MSComm1.Input
                    End While
                    MSComm1.PortOpen = False

                    GoTo deconnect
                End If
                ' The reply must be exactly connect followed by CR. A leading character or
                ' anything after the CR fails the test and leads to the cable message in the final
                ' Else.
                If donnee = "connect" & Chr(13) Then

                    'faire data1
                    If (ascenseur.Value < 10) Then
                        ' First frame: trame__, the image number padded to two digits, w, then 00.
                        ' For image 5 this is trame__05w00; for image 12 it is trame__12w00. No
                        ' pixel data follows this frame.
                        MSComm1.Output = "trame__0" & ascenseur.Value & "w" & "00"
                    Else
                        MSComm1.Output = "trame__" & ascenseur.Value & "w" & "00"
                    End If


                    ' Separate wait state for the frame echoes. It is reset before each later
                    ' wait.
                    Dim donnee1 As Object = ""
                    Dim tps1 As Object = 0
                    Dim ti1 As Object = Now

                    Do
                        System.Windows.Forms.Application.DoEvents()
                        tps1 = DateDiff(DateInterval.Second, ti1, Now)
                        donnee1 = donnee1 + MSComm1.Input
                    Loop Until InStr(donnee1, Chr(13)) Or tps1 > 10


                    ' A missing echo for the opening frame ends the session the same way as a
                    ' connect timeout.
                    If tps1 > 10 Then

                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        While MSComm1.InBufferCount <> 0
                            paramack = paramack + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect

                    End If

                    ' The echo is accepted in either numbering form. For image 5 that is
                    ' trame__5w00 or trame__05w00; for image 12, trame__12w00 or trame__012w00.
                    ' Any other reply ends the session with the communication error.
                    If (donnee1 = "trame__" & ascenseur.Value & "w" & "00" & Chr(13) Or donnee1 = "trame__0" & ascenseur.Value & "w" & "00" & Chr(13)) Then

                        ' RVProc.Attente is called with 100 between every accepted echo and the
                        ' next frame.
                        RVProc.Attente(100)


                        If (ascenseur.Value < 10) Then
                            ' The band 1 header ends in w10, because the integer 1 is joined with
                            ' 0. For image 5 it reads trame__05w10, and the band's hex pairs
                            ' follow it as separate writes.
                            MSComm1.Output = "trame__0" & ascenseur.Value & "w" & 1 & "0"
                        Else
                            MSComm1.Output = "trame__" & ascenseur.Value & "w" & 1 & "0"
                        End If


                        'faire la data 1 du tableau 1

                        If (Imageatxt.Width = 128) Then
                            ' Send band 1 from tabhex, padding each entry again, since the array
                            ' holds the unpadded Hex output. The width test picks the same column
                            ' count that filled the array, so no empty entry is read.
                            For envoibalayage As Integer = 0 To 127

                                If (tabhex(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex(envoibalayage)

                                End If

                            Next

                            ' CRLF ends the data. The echo of this header is awaited after the If
                            ' block.
                            MSComm1.Output = vbCrLf

                        Else

                            ' For a narrow image, 96 pairs, or 192 characters, precede the CRLF.
                            For envoibalayage As Integer = 0 To 95

                                If (tabhex(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex(envoibalayage)

                                End If

                            Next
                            MSComm1.Output = vbCrLf

                        End If

                    Else
                        ' A wrong echo of the opening frame drains the buffer, closes the port and
                        ' skips the rest.
                        MsgBox("problème de communication")

                        While MSComm1.InBufferCount <> 0
                            param1 = param1 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect


                    End If


                    ' Reset the reply text and restart the timer before waiting for the device to
                    ' acknowledge the band 1 frame.
                    donnee1 = ""
                    tps1 = 0
                    ti1 = Now

                    Do
                        System.Windows.Forms.Application.DoEvents()
                        tps1 = DateDiff(DateInterval.Second, ti1, Now)
                        donnee1 = donnee1 + MSComm1.Input
                    Loop Until InStr(donnee1, Chr(13)) Or tps1 > 10


                    If tps1 > 10 Then

                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        While MSComm1.InBufferCount <> 0
                            param3 = param3 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect

                    End If
                    ' An echo of the w10 header acknowledges band 1. Band 2 is then sent under a
                    ' w20 header, for image 5 trame__05w20.
                    If (donnee1 = "trame__" & ascenseur.Value & "w" & "10" & Chr(13) Or donnee1 = "trame__0" & ascenseur.Value & "w" & "10" & Chr(13)) Then

                        RVProc.Attente(100)

                        If (ascenseur.Value < 10) Then
                            ' Header for band 2. The sequence so far is w00 with no data, then w10
                            ' with band 1.
                            MSComm1.Output = "trame__0" & ascenseur.Value & "w" & 2 & "0"
                        Else
                            MSComm1.Output = "trame__" & ascenseur.Value & "w" & 2 & "0"
                        End If


                        'faire la data 2 du tableau 1

                        If (Imageatxt.Width = 128) Then
                            ' Band 2 pairs come from tabhex2, which was filled from rows 8 to 15.
                            For envoibalayage As Integer = 0 To 127

                                If (tabhex2(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex2(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex2(envoibalayage)

                                End If

                            Next

                            ' CRLF closes the band 2 data.
                            MSComm1.Output = vbCrLf

                        Else

                            ' Narrow-image variant: 96 pairs from tabhex2.
                            For envoibalayage As Integer = 0 To 95


                                If (tabhex2(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex2(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex2(envoibalayage)

                                End If

                            Next

                            MSComm1.Output = vbCrLf

                        End If


                    Else
                        ' An unexpected reply to the w10 frame ends the session here.
                        MsgBox("problème de communication")

                        While MSComm1.InBufferCount <> 0
                            param5 = param5 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect


                    End If

                    ' Restart the wait for the w20 echo.
                    donnee1 = ""
                    tps1 = 0
                    ti1 = Now

                    Do
                        System.Windows.Forms.Application.DoEvents()
                        tps1 = DateDiff(DateInterval.Second, ti1, Now)
                        donnee1 = donnee1 + MSComm1.Input
                    Loop Until InStr(donnee1, Chr(13)) Or tps1 > 10


                    If tps1 > 10 Then

                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        While MSComm1.InBufferCount <> 0
                            param7 = param7 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect

                    End If

                    ' An echo of w20 acknowledges band 2. Band 3 goes out under w30.
                    If (donnee1 = "trame__" & ascenseur.Value & "w" & "20" & Chr(13) Or donnee1 = "trame__0" & ascenseur.Value & "w" & "20" & Chr(13)) Then

                        RVProc.Attente(100)

                        If (ascenseur.Value < 10) Then
                            ' Header for band 3, for image 12 trame__12w30.
                            MSComm1.Output = "trame__0" & ascenseur.Value & "w" & 3 & "0"
                        Else
                            MSComm1.Output = "trame__" & ascenseur.Value & "w" & 3 & "0"
                        End If


                        'faire la data 3 du tableau 1

                        If (Imageatxt.Width = 128) Then
                            ' Band 3 pairs come from tabhex3, which holds rows 16 to 23.
                            For envoibalayage As Integer = 0 To 127

                                If (tabhex3(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex3(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex3(envoibalayage)

                                End If

                            Next

                            MSComm1.Output = vbCrLf

                        Else

                            ' Narrow-image variant for band 3.
                            For envoibalayage As Integer = 0 To 95

                                If (tabhex3(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex3(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex3(envoibalayage)

                                End If

                            Next

                            MSComm1.Output = vbCrLf

                        End If


                    Else
                        ' An unexpected reply to the w20 frame ends the session here.
                        MsgBox("problème de communication")

                        While MSComm1.InBufferCount <> 0
                            param9 = param9 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect


                    End If

                    ' Restart the wait for the w30 echo.
                    donnee1 = ""
                    tps1 = 0
                    ti1 = Now

                    Do
                        System.Windows.Forms.Application.DoEvents()
                        tps1 = DateDiff(DateInterval.Second, ti1, Now)
                        donnee1 = donnee1 + MSComm1.Input
                    Loop Until InStr(donnee1, Chr(13)) Or tps1 > 10


                    If tps1 > 10 Then

                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        While MSComm1.InBufferCount <> 0
                            param11 = param11 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect

                    End If

                    ' An echo of w30 acknowledges band 3. Band 4 goes out under w40.
                    If (donnee1 = "trame__" & ascenseur.Value & "w" & "30" & Chr(13) Or donnee1 = "trame__0" & ascenseur.Value & "w" & "30" & Chr(13)) Then

                        RVProc.Attente(100)

                        If (ascenseur.Value < 10) Then
                            ' Header for band 4.
                            MSComm1.Output = "trame__0" & ascenseur.Value & "w" & 4 & "0"
                        Else
                            MSComm1.Output = "trame__" & ascenseur.Value & "w" & 4 & "0"
                        End If


                        'faire la data 4 du tableau 1

                        If (Imageatxt.Width = 128) Then
                            ' Band 4 pairs come from tabhex4, which holds rows 24 to 31.
                            For envoibalayage As Integer = 0 To 127

                                If (tabhex4(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex4(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex4(envoibalayage)

                                End If

                            Next

                            MSComm1.Output = vbCrLf

                        Else

                            ' Narrow-image variant for band 4.
                            For envoibalayage As Integer = 0 To 95

                                If (tabhex4(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex4(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex4(envoibalayage)

                                End If


                            Next

                            MSComm1.Output = vbCrLf

                        End If


                    Else
                        ' An unexpected reply to the w30 frame ends the session here.
                        MsgBox("problème de communication")

                        While MSComm1.InBufferCount <> 0
                            param13 = param13 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect


                    End If

                    ' Restart the wait for the w40 echo.
                    donnee1 = ""
                    tps1 = 0
                    ti1 = Now

                    Do
                        System.Windows.Forms.Application.DoEvents()
                        tps1 = DateDiff(DateInterval.Second, ti1, Now)
                        donnee1 = donnee1 + MSComm1.Input
                    Loop Until InStr(donnee1, Chr(13)) Or tps1 > 10


                    If tps1 > 10 Then

                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        While MSComm1.InBufferCount <> 0
                            param15 = param15 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect

                    End If

                    ' An echo of w40 acknowledges band 4. Band 5 goes out under w50.
                    If (donnee1 = "trame__" & ascenseur.Value & "w" & "40" & Chr(13) Or donnee1 = "trame__0" & ascenseur.Value & "w" & "40" & Chr(13)) Then

                        RVProc.Attente(100)

                        If (ascenseur.Value < 10) Then
                            ' Header for band 5.
                            MSComm1.Output = "trame__0" & ascenseur.Value & "w" & 5 & "0"
                        Else
                            MSComm1.Output = "trame__" & ascenseur.Value & "w" & 5 & "0"
                        End If


                        'faire la data 5 du tableau 1

                        If (Imageatxt.Width = 128) Then
                            ' Band 5 pairs come from tabhex5, which holds rows 32 to 39.
                            For envoibalayage As Integer = 0 To 127

                                If (tabhex5(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex5(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex5(envoibalayage)

                                End If

                            Next

                            MSComm1.Output = vbCrLf

                        Else

                            ' Narrow-image variant for band 5.
                            For envoibalayage As Integer = 0 To 95

                                If (tabhex5(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex5(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex5(envoibalayage)

                                End If


                            Next

                            MSComm1.Output = vbCrLf

                        End If


                    Else
                        ' An unexpected reply to the w40 frame ends the session here.
                        MsgBox("problème de communication")

                        While MSComm1.InBufferCount <> 0
                            param17 = param17 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect


                    End If

                    ' Restart the wait for the w50 echo.
                    donnee1 = ""
                    tps1 = 0
                    ti1 = Now

                    Do
                        System.Windows.Forms.Application.DoEvents()
                        tps1 = DateDiff(DateInterval.Second, ti1, Now)
                        donnee1 = donnee1 + MSComm1.Input
                    Loop Until InStr(donnee1, Chr(13)) Or tps1 > 10


                    If tps1 > 10 Then

                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        While MSComm1.InBufferCount <> 0
                            param19 = param19 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect

                    End If

                    ' An echo of w50 acknowledges band 5. Band 6 goes out under w60.
                    If (donnee1 = "trame__" & ascenseur.Value & "w" & "50" & Chr(13) Or donnee1 = "trame__0" & ascenseur.Value & "w" & "50" & Chr(13)) Then

                        RVProc.Attente(100)

                        If (ascenseur.Value < 10) Then
                            ' Header for band 6.
                            MSComm1.Output = "trame__0" & ascenseur.Value & "w" & 6 & "0"
                        Else
                            MSComm1.Output = "trame__" & ascenseur.Value & "w" & 6 & "0"
                        End If


                        'faire la data 6 du tableau 1

                        If (Imageatxt.Width = 128) Then
                            ' Band 6 pairs come from tabhex6, which holds rows 40 to 47.
                            For envoibalayage As Integer = 0 To 127

                                If (tabhex6(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex6(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex6(envoibalayage)

                                End If

                            Next
                            MSComm1.Output = vbCrLf

                        Else

                            ' Narrow-image variant for band 6.
                            For envoibalayage As Integer = 0 To 95

                                If (tabhex6(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex6(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex6(envoibalayage)

                                End If


                            Next
                            MSComm1.Output = vbCrLf

                        End If
                    Else
                        ' An unexpected reply to the w50 frame ends the session here.
                        MsgBox("problème de communication")

                        While MSComm1.InBufferCount <> 0
                            param21 = param21 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect


                    End If

                    ' Restart the wait for the w60 echo.
                    donnee1 = ""
                    tps1 = 0
                    ti1 = Now

                    Do
                        System.Windows.Forms.Application.DoEvents()
                        tps1 = DateDiff(DateInterval.Second, ti1, Now)
                        donnee1 = donnee1 + MSComm1.Input
                    Loop Until InStr(donnee1, Chr(13)) Or tps1 > 10


                    If tps1 > 10 Then

                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        While MSComm1.InBufferCount <> 0
                            param23 = param23 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect

                    End If

                    ' An echo of w60 acknowledges band 6. Band 7 goes out under w70.
                    If (donnee1 = "trame__" & ascenseur.Value & "w" & "60" & Chr(13) Or donnee1 = "trame__0" & ascenseur.Value & "w" & "60" & Chr(13)) Then

                        RVProc.Attente(100)

                        If (ascenseur.Value < 10) Then
                            ' Header for band 7.
                            MSComm1.Output = "trame__0" & ascenseur.Value & "w" & 7 & "0"
                        Else
                            MSComm1.Output = "trame__" & ascenseur.Value & "w" & 7 & "0"
                        End If


                        'faire la data 7 du tableau 1

                        If (Imageatxt.Width = 128) Then
                            ' Band 7 pairs come from tabhex7, which holds rows 48 to 55.
                            For envoibalayage As Integer = 0 To 127

                                If (tabhex7(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex7(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex7(envoibalayage)

                                End If

                            Next

                            MSComm1.Output = vbCrLf

                        Else

                            ' Narrow-image variant for band 7.
                            For envoibalayage As Integer = 0 To 95

                                If (tabhex7(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex7(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex7(envoibalayage)

                                End If


                            Next

                            MSComm1.Output = vbCrLf

                        End If

                    Else
                        ' An unexpected reply to the w60 frame ends the session here.
                        MsgBox("problème de communication")

                        While MSComm1.InBufferCount <> 0
                            param24 = param24 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect


                    End If

                    ' Restart the wait for the w70 echo.
                    donnee1 = ""
                    tps1 = 0
                    ti1 = Now

                    Do
                        System.Windows.Forms.Application.DoEvents()
                        tps1 = DateDiff(DateInterval.Second, ti1, Now)
                        donnee1 = donnee1 + MSComm1.Input
                    Loop Until InStr(donnee1, Chr(13)) Or tps1 > 10


                    If tps1 > 10 Then

                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        While MSComm1.InBufferCount <> 0
                            param26 = param26 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect

                    End If

                    ' An echo of w70 acknowledges band 7. The last band goes out under w80, for a
                    ' total of nine frames: w00 and w10 to w80.
                    If (donnee1 = "trame__" & ascenseur.Value & "w" & "70" & Chr(13) Or donnee1 = "trame__0" & ascenseur.Value & "w" & "70" & Chr(13)) Then

                        RVProc.Attente(100)

                        If (ascenseur.Value < 10) Then
                            ' Header for band 8.
                            MSComm1.Output = "trame__0" & ascenseur.Value & "w" & 8 & "0"
                        Else
                            MSComm1.Output = "trame__" & ascenseur.Value & "w" & 8 & "0"
                        End If


                        'faire la data 8 du tableau 1

                        If (Imageatxt.Width = 128) Then
                            ' Band 8 pairs come from tabhex8, which holds rows 56 to 63.
                            For envoibalayage As Integer = 0 To 127

                                If (tabhex8(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex8(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex8(envoibalayage)

                                End If

                            Next

                            MSComm1.Output = vbCrLf

                        Else

                            ' Narrow-image variant for band 8.
                            For envoibalayage As Integer = 0 To 95

                                If (tabhex8(envoibalayage).Length = 2) Then

                                    MSComm1.Output = tabhex8(envoibalayage)

                                Else

                                    MSComm1.Output = "0" & tabhex8(envoibalayage)

                                End If


                            Next

                            MSComm1.Output = vbCrLf

                        End If

                    Else
                        ' An unexpected reply to the w70 frame ends the session here.
                        MsgBox("problème de communication")

                        While MSComm1.InBufferCount <> 0
                            param27 = param27 + MSComm1.Input
                        End While
                        MSComm1.PortOpen = False
                        GoTo deconnect


                    End If

                    ' Restart the wait for the echo of the final w80 frame.
                    donnee1 = ""
                    tps1 = 0
                    ti1 = Now

                    Do
                        System.Windows.Forms.Application.DoEvents()
                        tps1 = DateDiff(DateInterval.Second, ti1, Now)
                        donnee1 = donnee1 + MSComm1.Input
                    Loop Until InStr(donnee1, Chr(13)) Or tps1 > 10


                    ' In this last timeout branch the buffer is drained, but the port stays open
                    ' and there is no jump. Control goes on to the preview message and to the w80
                    ' comparison, whose Else closes the port.
                    If tps1 > 10 Then

                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        While MSComm1.InBufferCount <> 0
                            param29 = param29 + MSComm1.Input
                        End While

                    End If


                    ' The message box blocks until the user dismisses it, so disconn is sent only
                    ' after that.
                    MsgBox("Previsualisation sur l'Afficheur")

                    ' Only a correct echo of the w80 frame leads to the disconnect exchange.
                    If (donnee1 = "trame__" & ascenseur.Value & "w" & "80" & Chr(13) Or donnee1 = "trame__0" & ascenseur.Value & "w" & "80" & Chr(13)) Then

                        RVProc.Attente(100)

                        ' Like connect, disconn is sent without a terminator, and its echo is
                        ' expected with CR.
                        MSComm1.Output = "disconn"

                        ' New wait, up to the same 10-second limit, for the disconn echo.
                        donnee1 = ""
                        tps1 = 0
                        ti1 = Now

                        Do
                            System.Windows.Forms.Application.DoEvents()
                            tps1 = DateDiff(DateInterval.Second, ti1, Now)
                            donnee1 = donnee1 + MSComm1.Input
                        Loop Until InStr(donnee1, Chr(13)) Or tps1 > 10

                        ' On timeout the buffer is drained and the port is closed. The echo
                        ' comparison below still runs on whatever text was gathered.
                        If tps1 > 10 Then

                            MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                            While MSComm1.InBufferCount <> 0
                                param30 = param30 + MSComm1.Input
                            End While
                            MSComm1.PortOpen = False

                        End If

                        ' An exact disconn followed by CR closes the port silently. Any other
                        ' reply also drains and closes, but reports a disconnection problem.
                        If donnee1 = "disconn" & Chr(13) Then

                            While MSComm1.InBufferCount <> 0
                                param32 = param32 + MSComm1.Input
                            End While
                            MSComm1.PortOpen = False
                        Else

                            While MSComm1.InBufferCount <> 0
                                param34 = param34 + MSComm1.Input
                            End While
                            MSComm1.PortOpen = False
                            MsgBox("Problème de déconnexion")

                        End If

                    Else
                        ' When the final echo did not match, the port is closed without a message,
                        ' and only if it is still open.
                        If MSComm1.PortOpen Then MSComm1.PortOpen = False
                    End If

                Else
                    ' The connect echo did not match, so the rest of the exchange is skipped and
                    ' the user is asked to check the serial cable.
                    While MSComm1.InBufferCount <> 0
                        param35 = param35 + MSComm1.Input
                    End While
                    MSComm1.PortOpen = False

                    MsgBox("Vérifier que le câble série soit bien branché")

                End If

' Every failure after the port opened jumps here, skipping the remaining frames. The Try then ends
' normally.
deconnect:

            Catch ex As Exception

                ' Drain and close the port only if it is open, since the exception may come before
                ' or after PortOpen was set.
                While MSComm1.InBufferCount <> 0
                    param37 = param37 + MSComm1.Input
                End While
                If MSComm1.PortOpen Then MSComm1.PortOpen = False

                MsgBox("Veuillez vérifier que le port sélectionné est disponible")

            End Try

            ' Reached after success, after any jump to deconnect, and after the Catch. A final
            ' drain runs before the completion message.
            While MSComm1.InBufferCount <> 0
                param = param + MSComm1.Input
            End While

            MsgBox("Traitement terminé")

        Else
            ' No transfer was attempted, but any bytes waiting in the serial buffer are still
            ' drained.
            While MSComm1.InBufferCount <> 0
                param39 = param39 + MSComm1.Input
            End While

            ' Shown when either file of the pair is missing. The tableau files are left as they
            ' were.
            MsgBox("Pas d'image à transférer")

        End If


        ' Restore the controls disabled at the start. This block also enables MenuItem9,
        ' MenuItem10, MenuItem4, MenuItem5 and MenuItem11, which were not disabled above. The
        ' hidden drawing tools stay hidden.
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
