' Sends one picture to a serial display and saves its encoded form. The handler locks the form's
' controls, loads the picture picked by the ascenseur value from the folder in chemindossier, and,
' when the picture is large enough, packs it into eight bands of eight rows with one byte per
' column. Each band is written as a line of two-digit hex pairs to its own tableauN.bin file and
' is also kept in memory for sending. The transfer over MSComm1 is a strict echo handshake:
' connect, a w00 header, eight band frames w10 to w80 each sent only after the previous header
' comes back, then disconn. Failures jump to a shared completion label, after which the controls
' are enabled again.
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports Microsoft.Win32
Imports System.Threading
Imports System.IO.StreamWriter
Imports System.IO.StreamReader
Imports System.IO.FileStream
Imports System.IO.File

Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole load, encode and transfer sequence on the UI thread. The wait loops below
    ''' call Application.DoEvents, so clicks keep being processed during the transfer; disabling
    ''' these controls first stops a second transfer from starting and stops ascenseur from changing
    ''' while frame names are built from its value.
    ''' </summary>
    Sub downloadbuton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downloadbuton.Click
        ' Assigning 0 converts to False here, and the later assignments of 1 convert to True.
        downloadbuton.Enabled = 0
        downloadbutontot.Enabled = 0
        uploadbuton.Enabled = 0
        uploadbutontot.Enabled = 0
        importimage.Enabled = 0
        openbuton.Enabled = 0
        newbuton.Enabled = 0
        editbuton.Enabled = 0
        exitbuton.Enabled = 0
        settingsbuton.Enabled = 0
        policebutton.Enabled = 0
        tablebutton.Enabled = 0
        MenuItem1.Enabled = 0
        MenuItem8.Enabled = 0
        MenuItem13.Enabled = 0
        echange.Enabled = 0
        ascenseur.Enabled = 0
        ascensup.Enabled = 0
        ascensdown.Enabled = 0
        ' The drawing tools are hidden for the duration, and nothing in this handler makes them
        ' visible again.
        editsave.Visible = 0
        editerase1.Visible = 0
        editfilling1.Visible = 0
        editblack1.Visible = 0
        editwhite1.Visible = 0
        editpencil1.Visible = 0
        editline1.Visible = 0
        editemptyrectangle1.Visible = 0
        editfullrectangle1.Visible = 0
        editemptycircle1.Visible = 0
        editfullcircle1.Visible = 0
        Dim cheminImage, cheminImagemere, cheminfichierbin, chemincourant As String
        ' Picks the file pair from the checkbox and the ascenseur value. With the box unchecked
        ' and a value of 3 the files are folder\3.bmp and folder\3+.bmp; with it checked they are
        ' folder\Texte3.bmp and folder\Texte3+.bmp.
        If CheckBox1.Checked = False Then
            cheminImage = chemindossier.Text + "\" & CStr(ascenseur.Value()) & ".bmp"
            cheminImagemere = chemindossier.Text + "\" & CStr(ascenseur.Value()) & "+.bmp"
        Else
            cheminImage = chemindossier.Text + "\" & "Texte" & CStr(ascenseur.Value()) & ".bmp"
            cheminImagemere = chemindossier.Text + "\" & "Texte" & CStr(ascenseur.Value()) & "+.bmp"
        End If
        ' Fallback picture shown when the selected pair is incomplete; nothing is transferred in
        ' that case.
        cheminfichierbin = chemindossier.Text + "\0.bmp"
        chemincourant = System.IO.Directory.GetCurrentDirectory
        ' Pads the label to two digits, so a value of 7 shows "Image 07" and 12 shows "Image 12".
        If ascenseur.Value < 10 Then
            Etage.Text = "Image " + "0" + CStr(ascenseur.Value())
        Else
            Etage.Text = "Image " + CStr(ascenseur.Value())
        End If
        ' Both cheminImage and its "+" file must exist to be shown; the same test gates the
        ' transfer below.
        Dim ancienneImage As System.Drawing.Image = Me.ImagePrincipale.Image
        ' Old images are kept only so they can be disposed once the new ones are in place.
        Dim anciennePetite As System.Drawing.Image = Me.PictureBox1.Image
        If System.IO.File.Exists(cheminImage) = True And System.IO.File.Exists(cheminImagemere) = True Then
            ' The large box gets the "+" file, while the small box gets the plain file; only the
            ' small box's picture is encoded and sent below.
            Me.ImagePrincipale.Image = System.Drawing.Bitmap.FromFile(cheminImagemere)
            Me.PictureBox1.Image = System.Drawing.Bitmap.FromFile(cheminImage)

        Else
            ' Each box loads its own copy of the fallback, so disposing one later leaves the other
            ' intact. FromFile throws when this file is missing, and that happens before the Try
            ' block further down.
            Me.ImagePrincipale.Image = System.Drawing.Bitmap.FromFile(cheminfichierbin)
            Me.PictureBox1.Image = System.Drawing.Bitmap.FromFile(cheminfichierbin)
        End If
        ' Disposing after the swap releases the replaced bitmaps and the hold GDI+ keeps on the
        ' files they were loaded from.
        If ancienneImage IsNot Nothing Then ancienneImage.Dispose()
        If anciennePetite IsNot Nothing Then anciennePetite.Dispose()
        ' The encoding and transfer run only when both the picture and its "+" companion exist
        ' and the picture holds at least 96 columns and 64 rows; otherwise only the "Pas d'image
        ' à transférer" message is shown.
        If System.IO.File.Exists(cheminImage) = True And System.IO.File.Exists(cheminImagemere) = True And PictureBox1.Image.Width >= 96 And PictureBox1.Image.Height >= 64 Then
            Dim cheminTab1, cheminTab2, cheminTab3, cheminTab4, cheminTab5, cheminTab6, cheminTab7, cheminTab8 As String

            ' Fixed absolute paths, one file per eight-row band. They depend on neither
            ' chemindossier nor the current directory.
            cheminTab1 = "C:\Program Files\MELBENOR\RVConfigurator\tableau1.bin"
            cheminTab2 = "C:\Program Files\MELBENOR\RVConfigurator\tableau2.bin"
            cheminTab3 = "C:\Program Files\MELBENOR\RVConfigurator\tableau3.bin"
            cheminTab4 = "C:\Program Files\MELBENOR\RVConfigurator\tableau4.bin"
            cheminTab5 = "C:\Program Files\MELBENOR\RVConfigurator\tableau5.bin"
            cheminTab6 = "C:\Program Files\MELBENOR\RVConfigurator\tableau6.bin"
            cheminTab7 = "C:\Program Files\MELBENOR\RVConfigurator\tableau7.bin"
            cheminTab8 = "C:\Program Files\MELBENOR\RVConfigurator\tableau8.bin"


            ' The writers below open these files in append mode, so deleting first is what leaves
            ' exactly one line per file after each run. File.Delete ignores a file that is already
            ' absent.
            System.IO.File.Delete(cheminTab1)
            System.IO.File.Delete(cheminTab2)
            System.IO.File.Delete(cheminTab3)
            System.IO.File.Delete(cheminTab4)
            System.IO.File.Delete(cheminTab5)
            System.IO.File.Delete(cheminTab6)
            System.IO.File.Delete(cheminTab7)
            System.IO.File.Delete(cheminTab8)
            ' Receives PictureBox1.Image through an implicit conversion, and GetPixel reads from
            ' it.
            Dim image As System.Drawing.Bitmap
            Dim etape, abssice As Integer
            Dim flot As System.Drawing.Color
            Dim decimalvalue As Integer
            Dim hexavalue As String
            Dim valuepourpixel As String


            'première colonne
            Dim pix(128, 64) As Integer
            ' Holds each column's byte for band 1 as unpadded hex text. The same strings are sent
            ' to the display later, so this array outlives the file write.
            Dim pix0(128) As String

            '- stream for Datas
            Dim s1 As New System.IO.StreamWriter(cheminTab1, True)
            ' Band 1 covers rows 0 to 7; the gate above guarantees at least 64 rows and 96
            ' columns.
            image = PictureBox1.Image
            ' Only an exact width of 128 sends 128 columns. Any other width, for example 100 or
            ' 200, sends only columns 0 to 95.
            If image.Width = 128 Then
                For etape = 0 To 7
                    For abssice = 0 To 127
                        ' The loop runs for each row of the band, then for each column in it, and
                        ' sets one bit per pixel.
                        flot = image.GetPixel(abssice, etape)
                        ' Str puts a leading space before non-negative numbers, and Trim removes
                        ' it. Each component has at most three digits, so the nine-character
                        ' "255255255" can only come from pure white; alpha is ignored.
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        ' Pure white becomes 0 and every other colour becomes 1, including
                        ' near-white such as 254,255,255.
                        If valuepourpixel = "255255255" Then
                            pix(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pix(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 0
                For abssice = 0 To 127
                    ' Packs the band's eight rows of one column into a byte, with the top row as
                    ' the lowest bit. If only rows 0 and 2 are dark the value is 1 + 4 = 5; if all
                    ' eight are dark it is 255.
                    decimalvalue = pix(abssice, 0) + pix(abssice, 1) * 2 + pix(abssice, 2) * 4 + pix(abssice, 3) * 8 + pix(abssice, 4) * 16 + pix(abssice, 5) * 32 + pix(abssice, 6) * 64 + pix(abssice, 7) * 128
                    ' Hex gives uppercase digits without leading zeros, so 5 becomes "5", 10
                    ' becomes "A" and 255 becomes "FF".
                    hexavalue = Hex(decimalvalue)
                    pix0(abssice) = hexavalue
                    ' The value is never above 255, so the text is one or two characters long; a
                    ' single character gets a leading "0", so 5 is written as "05".
                    If hexavalue.Length = 2 Then
                        s1.Write(hexavalue)
                    Else
                        s1.Write("0" + hexavalue)

                    End If

                Next
                ' Ends the file's single line: 256 hex characters for a 128-wide picture. Close
                ' flushes it to disk.
                s1.WriteLine()
                s1.Close()
            Else
                ' The 96-column variant has the same encoding and yields a line of 192 hex
                ' characters.
                For etape = 0 To 7
                    For abssice = 0 To 95
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pix(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pix(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 0
                For abssice = 0 To 95
                    decimalvalue = pix(abssice, 0) + pix(abssice, 1) * 2 + pix(abssice, 2) * 4 + pix(abssice, 3) * 8 + pix(abssice, 4) * 16 + pix(abssice, 5) * 32 + pix(abssice, 6) * 64 + pix(abssice, 7) * 128
                    hexavalue = Hex(decimalvalue)
                    pix0(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s1.Write(hexavalue)
                    Else
                        s1.Write("0" + hexavalue)

                    End If

                Next
                s1.WriteLine()
                s1.Close()
            End If

            'deuxième colonne
            Dim pixel2(128, 64) As Integer
            ' Band 2 results: rows 8 to 15 of each column, kept for the w20 frame.
            Dim pix8(128) As String

            '- stream for Datas
            Dim s2 As New System.IO.StreamWriter(cheminTab2, True)
            image = PictureBox1.Image

            If image.Width = 128 Then
                ' Rows 8 to 15 go into the same row indexes of pixel2, which is why the sum below
                ' reads indexes 8 to 15.
                For etape = 8 To 15
                    For abssice = 0 To 127
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel2(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel2(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 0
                For abssice = 0 To 127
                    ' Row 8 has weight 1 and row 15 has weight 128. Dark pixels at rows 9 and 15
                    ' give 2 + 128 = 130, written as "82".
                    decimalvalue = pixel2(abssice, 8) + pixel2(abssice, 9) * 2 + pixel2(abssice, 10) * 4 + pixel2(abssice, 11) * 8 + pixel2(abssice, 12) * 16 + pixel2(abssice, 13) * 32 + pixel2(abssice, 14) * 64 + pixel2(abssice, 15) * 128
                    hexavalue = Hex(decimalvalue)
                    pix8(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s2.Write(hexavalue)
                    Else
                        s2.Write("0" + hexavalue)

                    End If

                Next
                s2.WriteLine()
                s2.Close()
            Else
                ' Same band as above, limited to columns 0 to 95.
                For etape = 8 To 15
                    For abssice = 0 To 95
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel2(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel2(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 0
                For abssice = 0 To 95
                    decimalvalue = pixel2(abssice, 8) + pixel2(abssice, 9) * 2 + pixel2(abssice, 10) * 4 + pixel2(abssice, 11) * 8 + pixel2(abssice, 12) * 16 + pixel2(abssice, 13) * 32 + pixel2(abssice, 14) * 64 + pixel2(abssice, 15) * 128
                    hexavalue = Hex(decimalvalue)
                    pix8(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s2.Write(hexavalue)
                    Else
                        s2.Write("0" + hexavalue)

                    End If

                Next
                s2.WriteLine()
                s2.Close()
            End If

            'troisième colonne
            Dim pixel3(128, 64) As Integer
            ' Band 3 results: rows 16 to 23, kept for the w30 frame.
            Dim pix16(128) As String

            '- stream for Datas
            Dim s3 As New System.IO.StreamWriter(cheminTab3, True)
            image = PictureBox1.Image

            If image.Width = 128 Then
                ' Reads rows 16 to 23, storing each bit at its own row index.
                For etape = 16 To 23
                    For abssice = 0 To 127
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel3(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel3(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 16
                For abssice = 0 To 127
                    ' Row 16 has weight 1 and row 23 has weight 128. Only row 20 dark gives 16,
                    ' written as "10".
                    decimalvalue = pixel3(abssice, 16) + pixel3(abssice, 17) * 2 + pixel3(abssice, 18) * 4 + pixel3(abssice, 19) * 8 + pixel3(abssice, 20) * 16 + pixel3(abssice, 21) * 32 + pixel3(abssice, 22) * 64 + pixel3(abssice, 23) * 128
                    hexavalue = Hex(decimalvalue)
                    pix16(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s3.Write(hexavalue)
                    Else
                        s3.Write("0" + hexavalue)

                    End If

                Next
                s3.WriteLine()
                s3.Close()
            Else
                ' Band 3 for pictures that are not exactly 128 wide.
                For etape = 16 To 23
                    For abssice = 0 To 95
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel3(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel3(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 16
                For abssice = 0 To 95
                    decimalvalue = pixel3(abssice, 16) + pixel3(abssice, 17) * 2 + pixel3(abssice, 18) * 4 + pixel3(abssice, 19) * 8 + pixel3(abssice, 20) * 16 + pixel3(abssice, 21) * 32 + pixel3(abssice, 22) * 64 + pixel3(abssice, 23) * 128
                    hexavalue = Hex(decimalvalue)
                    pix16(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s3.Write(hexavalue)
                    Else
                        s3.Write("0" + hexavalue)

                    End If

                Next
                s3.WriteLine()
                s3.Close()
            End If

            'quatrième colonne
            Dim pixel4(128, 64) As Integer
            ' Band 4 results: rows 24 to 31, kept for the w40 frame.
            Dim pix24(128) As String

            '- stream for Datas
            Dim s4 As New System.IO.StreamWriter(cheminTab4, True)
            image = PictureBox1.Image

            If image.Width = 128 Then
                ' Reads rows 24 to 31 across the full 128 columns.
                For etape = 24 To 31
                    For abssice = 0 To 127
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel4(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel4(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 24
                For abssice = 0 To 127
                    ' Rows 24 to 27 dark and 28 to 31 white give 1 + 2 + 4 + 8 = 15, written as
                    ' "0F".
                    decimalvalue = pixel4(abssice, 24) + pixel4(abssice, 25) * 2 + pixel4(abssice, 26) * 4 + pixel4(abssice, 27) * 8 + pixel4(abssice, 28) * 16 + pixel4(abssice, 29) * 32 + pixel4(abssice, 30) * 64 + pixel4(abssice, 31) * 128
                    hexavalue = Hex(decimalvalue)
                    pix24(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s4.Write(hexavalue)
                    Else
                        s4.Write("0" + hexavalue)

                    End If

                Next
                s4.WriteLine()
                s4.Close()
            Else
                ' Band 4 for the 96-column case.
                For etape = 24 To 31
                    For abssice = 0 To 95
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel4(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel4(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 24
                For abssice = 0 To 95
                    decimalvalue = pixel4(abssice, 24) + pixel4(abssice, 25) * 2 + pixel4(abssice, 26) * 4 + pixel4(abssice, 27) * 8 + pixel4(abssice, 28) * 16 + pixel4(abssice, 29) * 32 + pixel4(abssice, 30) * 64 + pixel4(abssice, 31) * 128
                    hexavalue = Hex(decimalvalue)
                    pix24(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s4.Write(hexavalue)
                    Else
                        s4.Write("0" + hexavalue)

                    End If

                Next
                s4.WriteLine()
                s4.Close()
            End If
            'cinquième colonne
            Dim pixel5(128, 64) As Integer
            ' Band 5 results: rows 32 to 39, kept for the w50 frame.
            Dim pix32(128) As String

            '- stream for Datas
            Dim s5 As New System.IO.StreamWriter(cheminTab5, True)
            image = PictureBox1.Image

            If image.Width = 128 Then
                ' Reads rows 32 to 39; the bit arrays are sized 129 by 65, so row 63 and column
                ' 127 fit.
                For etape = 32 To 39
                    For abssice = 0 To 127
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel5(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel5(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 32
                For abssice = 0 To 127
                    ' Row 32 has weight 1 and row 39 has weight 128; all eight white gives 0,
                    ' written as "00".
                    decimalvalue = pixel5(abssice, 32) + pixel5(abssice, 33) * 2 + pixel5(abssice, 34) * 4 + pixel5(abssice, 35) * 8 + pixel5(abssice, 36) * 16 + pixel5(abssice, 37) * 32 + pixel5(abssice, 38) * 64 + pixel5(abssice, 39) * 128
                    hexavalue = Hex(decimalvalue)
                    pix32(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s5.Write(hexavalue)
                    Else
                        s5.Write("0" + hexavalue)

                    End If

                Next
                s5.WriteLine()
                s5.Close()
            Else
                ' Band 5 for the 96-column case.
                For etape = 32 To 39
                    For abssice = 0 To 95
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel5(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel5(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 32
                For abssice = 0 To 95
                    decimalvalue = pixel5(abssice, 32) + pixel5(abssice, 33) * 2 + pixel5(abssice, 34) * 4 + pixel5(abssice, 35) * 8 + pixel5(abssice, 36) * 16 + pixel5(abssice, 37) * 32 + pixel5(abssice, 38) * 64 + pixel5(abssice, 39) * 128
                    hexavalue = Hex(decimalvalue)
                    pix32(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s5.Write(hexavalue)
                    Else
                        s5.Write("0" + hexavalue)

                    End If

                Next
                s5.WriteLine()
                s5.Close()
            End If

            'sixième colonne
            Dim pixel6(128, 64) As Integer
            ' Band 6 results: rows 40 to 47, kept for the w60 frame.
            Dim pix40(128) As String

            '- stream for Datas
            Dim s6 As New System.IO.StreamWriter(cheminTab6, True)
            image = PictureBox1.Image

            If image.Width = 128 Then
                ' Reads rows 40 to 47 across 128 columns.
                For etape = 40 To 47
                    For abssice = 0 To 127
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel6(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel6(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 40
                For abssice = 0 To 127
                    ' Rows 46 and 47 dark give 64 + 128 = 192, written as "C0".
                    decimalvalue = pixel6(abssice, 40) + pixel6(abssice, 41) * 2 + pixel6(abssice, 42) * 4 + pixel6(abssice, 43) * 8 + pixel6(abssice, 44) * 16 + pixel6(abssice, 45) * 32 + pixel6(abssice, 46) * 64 + pixel6(abssice, 47) * 128
                    hexavalue = Hex(decimalvalue)
                    pix40(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s6.Write(hexavalue)
                    Else
                        s6.Write("0" + hexavalue)

                    End If

                Next
                s6.WriteLine()
                s6.Close()
            Else
                ' Band 6 for the 96-column case.
                For etape = 40 To 47
                    For abssice = 0 To 95
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel6(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel6(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 40
                For abssice = 0 To 95
                    decimalvalue = pixel6(abssice, 40) + pixel6(abssice, 41) * 2 + pixel6(abssice, 42) * 4 + pixel6(abssice, 43) * 8 + pixel6(abssice, 44) * 16 + pixel6(abssice, 45) * 32 + pixel6(abssice, 46) * 64 + pixel6(abssice, 47) * 128
                    hexavalue = Hex(decimalvalue)
                    pix40(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s6.Write(hexavalue)
                    Else
                        s6.Write("0" + hexavalue)

                    End If

                Next
                s6.WriteLine()
                s6.Close()
            End If

            'septième colonne
            Dim pixel7(128, 64) As Integer
            ' Band 7 results: rows 48 to 55, kept for the w70 frame.
            Dim pix48(128) As String

            '- stream for Datas
            Dim s7 As New System.IO.StreamWriter(cheminTab7, True)
            image = PictureBox1.Image

            If image.Width = 128 Then
                ' Reads rows 48 to 55 across 128 columns.
                For etape = 48 To 55
                    For abssice = 0 To 127
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel7(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel7(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 48
                For abssice = 0 To 127
                    ' Row 48 has weight 1 and row 55 has weight 128, the same layout as every
                    ' other band.
                    decimalvalue = pixel7(abssice, 48) + pixel7(abssice, 49) * 2 + pixel7(abssice, 50) * 4 + pixel7(abssice, 51) * 8 + pixel7(abssice, 52) * 16 + pixel7(abssice, 53) * 32 + pixel7(abssice, 54) * 64 + pixel7(abssice, 55) * 128
                    hexavalue = Hex(decimalvalue)
                    pix48(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s7.Write(hexavalue)
                    Else
                        s7.Write("0" + hexavalue)

                    End If

                Next
                s7.WriteLine()
                s7.Close()
            Else
                ' Band 7 for the 96-column case.
                For etape = 48 To 55
                    For abssice = 0 To 95
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel7(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel7(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 48
                For abssice = 0 To 95
                    decimalvalue = pixel7(abssice, 48) + pixel7(abssice, 49) * 2 + pixel7(abssice, 50) * 4 + pixel7(abssice, 51) * 8 + pixel7(abssice, 52) * 16 + pixel7(abssice, 53) * 32 + pixel7(abssice, 54) * 64 + pixel7(abssice, 55) * 128
                    hexavalue = Hex(decimalvalue)
                    pix48(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s7.Write(hexavalue)
                    Else
                        s7.Write("0" + hexavalue)

                    End If

                Next
                s7.WriteLine()
                s7.Close()
            End If


            'huitième colonne
            Dim pixel8(128, 64) As Integer
            ' Band 8 results: rows 56 to 63, the last rows the gate requires, kept for the w80
            ' frame.
            Dim pix56(128) As String

            '- stream for Datas
            Dim s8 As New System.IO.StreamWriter(cheminTab8, True)
            image = PictureBox1.Image

            If image.Width = 128 Then
                ' Reads rows 56 to 63; a picture taller than 64 rows has its extra rows ignored.
                For etape = 56 To 63
                    For abssice = 0 To 127
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel8(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel8(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 56
                For abssice = 0 To 127
                    ' Row 56 has weight 1 and row 63 has weight 128. All rows dark except 56 gives
                    ' 254, written as "FE".
                    decimalvalue = pixel8(abssice, 56) + pixel8(abssice, 57) * 2 + pixel8(abssice, 58) * 4 + pixel8(abssice, 59) * 8 + pixel8(abssice, 60) * 16 + pixel8(abssice, 61) * 32 + pixel8(abssice, 62) * 64 + pixel8(abssice, 63) * 128
                    hexavalue = Hex(decimalvalue)
                    pix56(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s8.Write(hexavalue)
                    Else
                        s8.Write("0" + hexavalue)

                    End If

                Next
                s8.WriteLine()
                s8.Close()
            Else
                ' Band 8 for the 96-column case.
                For etape = 56 To 63
                    For abssice = 0 To 95
                        flot = image.GetPixel(abssice, etape)
                        valuepourpixel = Trim(Str(flot.R)) + Trim(Str(flot.G)) + Trim(Str(flot.B))
                        If valuepourpixel = "255255255" Then
                            pixel8(abssice, etape) = 0
                        Else
                            If valuepourpixel <> "255255255" Then
                                pixel8(abssice, etape) = 1
                            End If
                        End If
                    Next
                Next
                etape = 56
                For abssice = 0 To 95
                    decimalvalue = pixel8(abssice, 56) + pixel8(abssice, 57) * 2 + pixel8(abssice, 58) * 4 + pixel8(abssice, 59) * 8 + pixel8(abssice, 60) * 16 + pixel8(abssice, 61) * 32 + pixel8(abssice, 62) * 64 + pixel8(abssice, 63) * 128
                    hexavalue = Hex(decimalvalue)
                    pix56(abssice) = hexavalue
                    If hexavalue.Length = 2 Then
                        s8.Write(hexavalue)
                    Else
                        s8.Write("0" + hexavalue)

                    End If

                Next
                s8.WriteLine()
                s8.Close()
            End If

            ' Maps the port text to a number. Text other than COM1 to COM4 leaves PortSelectionné
            ' at whatever value it already held.
            If port.Text = "COM1" Then
                PortSelectionné = 1
            ElseIf port.Text = "COM2" Then
                PortSelectionné = 2
            Else
                If port.Text = "COM3" Then
                    PortSelectionné = 3
                Else
                    If port.Text = "COM4" Then
                        PortSelectionné = 4
                    End If
                End If

            End If
            MSComm1.CommPort = PortSelectionné
            ' Standard MSComm settings string: 38400 baud, no parity, 8 data bits, 1 stop bit.
            MSComm1.Settings = "38400,N,8,1"
            Dim output, output1, valeurpythoncheck As String
            ' An exception anywhere in this block, such as a port that cannot be opened, goes to
            ' the Catch message. The completion message still follows it.
            Try
                MSComm1.PortOpen() = True
                ' Starts the session. The display is expected to echo each command followed by a
                ' carriage return.
                MSComm1.Output() = "connect"

                Dim reply As Object
                Dim seconds As Object
                Dim start As Object
                reply = ""
                seconds = 0
                start = Now()
                ' Polls the port until a carriage return arrives or more than 10 seconds pass.
                ' Each read is appended, so a reply split across reads is rebuilt, and DoEvents
                ' keeps the window responsive meanwhile.
                Do
                    Application.DoEvents()
                    ' DateDiff counts whole-second boundaries crossed, so the timeout fires after
                    ' a little over 10 seconds of waiting.
                    seconds = DateDiff(DateInterval.Second, start, Now())
                    reply = reply + MSComm1.Input()

                Loop Until InStr(reply, Chr(13)) Or (seconds > 10)

                ' The timeout is checked first, so a reply that arrives on the last poll is still
                ' treated as a timeout.
                If seconds > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    ' Reads until the receive buffer is empty so no stale bytes remain. The text
                    ' collected is not used.
                    Do Until MSComm1.InBufferCount = 0
                        output = output + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer
                Else
                    ' Only the exact text "connect" plus a carriage return is accepted; any extra
                    ' character, such as a trailing line feed, counts as a communication problem.
                    If reply = "connect" + Chr(13) Then

                    Else
                        ' Jumps to the drain-and-close block at the end of the Try.
                        GoTo problemedecommunication
                    End If

                End If
                ' Announces the frame for this picture with a two-digit index: a value of 7 sends
                ' "trame__07w00" and 12 sends "trame__12w00".
                If ascenseur.Value() < 10 Then
                    MSComm1.Output() = "trame_" + "_0" + CStr(ascenseur.Value()) + "w00"
                Else
                    MSComm1.Output() = "trame_" + "_" + CStr(ascenseur.Value()) + "w00"
                End If

                ' Each exchange below uses its own reply, counter and start-time variables, with
                ' the same timeout rule as the first wait.
                Dim repli1 As String
                Dim secondis As Integer
                Dim begin As Date
                repli1 = ""
                secondis = 0
                begin = Now()
                Do
                    Application.DoEvents()
                    secondis = DateDiff(DateInterval.Second, begin, Now())
                    repli1 = repli1 + MSComm1.Input()

                Loop Until InStr(repli1, Chr(13)) Or (secondis > 10)


                ' A timeout on the header echo drains the buffer, closes the port and ends the
                ' transfer.
                If secondis > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    Do Until MSComm1.InBufferCount = 0
                        output = output + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer
                End If

                ' Accepts the echo with or without the padding zero. For a value of 7 both
                ' "trame__7w00" and "trame__07w00" pass; for 12 only the first form can match.
                If repli1 = "trame__" + CStr(ascenseur.Value()) + "w00" + Chr(13) Or repli1 = "trame_" + "_0" + CStr(ascenseur.Value()) + "w00" + Chr(13) Then
                    Dim Compte As Integer
                    ' Pauses through Attente with 100 before the first data frame.
                    Attente(100)

                    If ascenseur.Value() < 10 Then
                        ' The band 1 frame starts with a header ending in w10, for example
                        ' "trame__07w10".
                        MSComm1.Output = "trame__0" + CStr(ascenseur.Value()) + "w" + CStr(1) + "0"

                    Else
                        MSComm1.Output = "trame__" + CStr(ascenseur.Value()) + "w" + CStr(1) + "0"
                    End If
                    ' Uses the same width test as the encoding, so it only reads entries of pix0
                    ' that were filled.
                    If image.Width = 128 Then
                        For Compte = 0 To 127
                            ' Pads again because pix0 keeps Hex text without leading zeros; each
                            ' column goes out as exactly two characters.
                            If pix0(Compte).Length = 2 Then
                                MSComm1.Output = pix0(Compte)
                            Else
                                MSComm1.Output = "0" + pix0(Compte)
                            End If

                        Next
                        ' Carriage return plus line feed ends the frame.
                        MSComm1.Output = Chr(13) + Chr(10)

                    Else
                        For Compte = 0 To 95
                            If pix0(Compte).Length = 2 Then
                                MSComm1.Output = pix0(Compte)
                            Else
                                MSComm1.Output = "0" + pix0(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)
                    End If
                Else
                    ' A wrong echo of the header drains the buffer, closes the port and ends the
                    ' transfer.
                    MsgBox("problème de communication")

                    Do Until MSComm1.InBufferCount = 0
                        output = output + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer

                End If

                Dim repli2 As String
                Dim secondis1 As Integer
                Dim begin1 As Date
                repli2 = ""
                secondis1 = 0
                begin1 = Now()
                ' Waits for the display to echo the band 1 header before band 2 is sent.
                Do
                    Application.DoEvents()
                    secondis1 = DateDiff(DateInterval.Second, begin1, Now())
                    repli2 = repli2 + MSComm1.Input()

                Loop Until InStr(repli2, Chr(13)) Or (secondis1 > 10)


                If secondis1 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    Do Until MSComm1.InBufferCount = 0
                        output1 = output1 + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer
                End If

                ' The echo must repeat the w10 header, padded or not. A match sends band 2 and
                ' anything else ends the transfer.
                If repli2 = "trame__" + CStr(ascenseur.Value()) + "w10" + Chr(13) Or repli2 = "trame__0" + CStr(ascenseur.Value()) + "w10" + Chr(13) Then
                    Dim Compte As Integer
                    Attente(100)

                    If ascenseur.Value() < 10 Then
                        ' Band 2 frame header ends in w20; its columns come from pix8.
                        MSComm1.Output = "trame__0" + CStr(ascenseur.Value()) + "w" + CStr(2) + "0"

                    Else
                        MSComm1.Output = "trame__" + CStr(ascenseur.Value()) + "w" + CStr(2) + "0"
                    End If
                    If image.Width = 128 Then
                        For Compte = 0 To 127
                            If pix8(Compte).Length = 2 Then
                                MSComm1.Output = pix8(Compte)
                            Else
                                MSComm1.Output = "0" + pix8(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)

                    Else
                        For Compte = 0 To 95
                            If pix8(Compte).Length = 2 Then
                                MSComm1.Output = pix8(Compte)
                            Else
                                MSComm1.Output = "0" + pix8(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)
                    End If
                Else
                    ' Mismatch handling is the same as for the previous bands.
                    MsgBox("problème de communication")

                    Do Until MSComm1.InBufferCount = 0
                        output = output + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer

                End If
                Dim repli3 As String
                Dim secondis2 As Integer
                Dim begin2 As Date
                repli3 = ""
                secondis2 = 0
                begin2 = Now()
                ' Waits for the echo of the band 2 header.
                Do
                    Application.DoEvents()
                    secondis2 = DateDiff(DateInterval.Second, begin2, Now())
                    repli3 = repli3 + MSComm1.Input()

                Loop Until InStr(repli3, Chr(13)) Or (secondis2 > 10)


                If secondis2 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    Do Until MSComm1.InBufferCount = 0
                        output1 = output1 + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer
                End If

                ' Requires the w20 echo before band 3 is sent.
                If repli3 = "trame__" + CStr(ascenseur.Value()) + "w20" + Chr(13) Or repli3 = "trame__0" + CStr(ascenseur.Value()) + "w20" + Chr(13) Then
                    Dim Compte As Integer
                    Attente(100)

                    If ascenseur.Value() < 10 Then
                        ' Band 3 frame header ends in w30; its columns come from pix16.
                        MSComm1.Output = "trame__0" + CStr(ascenseur.Value()) + "w" + CStr(3) + "0"

                    Else
                        MSComm1.Output = "trame__" + CStr(ascenseur.Value()) + "w" + CStr(3) + "0"
                    End If
                    If image.Width = 128 Then
                        For Compte = 0 To 127
                            If pix16(Compte).Length = 2 Then
                                MSComm1.Output = pix16(Compte)
                            Else
                                MSComm1.Output = "0" + pix16(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)

                    Else
                        For Compte = 0 To 95
                            If pix16(Compte).Length = 2 Then
                                MSComm1.Output = pix16(Compte)
                            Else
                                MSComm1.Output = "0" + pix16(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)
                    End If
                Else
                    MsgBox("problème de communication")

                    Do Until MSComm1.InBufferCount = 0
                        output = output + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer

                End If

                Dim repli4 As String
                Dim secondis3 As Integer
                Dim begin3 As Date
                repli4 = ""
                secondis3 = 0
                begin3 = Now()
                ' Waits for the echo of the band 3 header.
                Do
                    Application.DoEvents()
                    secondis3 = DateDiff(DateInterval.Second, begin3, Now())
                    repli4 = repli4 + MSComm1.Input()

                Loop Until InStr(repli4, Chr(13)) Or (secondis3 > 10)


                If secondis3 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    Do Until MSComm1.InBufferCount = 0
                        output1 = output1 + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer
                End If

                ' Requires the w30 echo before band 4 is sent.
                If repli4 = "trame__" + CStr(ascenseur.Value()) + "w30" + Chr(13) Or repli4 = "trame__0" + CStr(ascenseur.Value()) + "w30" + Chr(13) Then
                    Dim Compte As Integer
                    Attente(100)

                    If ascenseur.Value() < 10 Then
                        ' Band 4 frame header ends in w40; its columns come from pix24.
                        MSComm1.Output = "trame__0" + CStr(ascenseur.Value()) + "w" + CStr(4) + "0"

                    Else
                        MSComm1.Output = "trame__" + CStr(ascenseur.Value()) + "w" + CStr(4) + "0"
                    End If
                    If image.Width = 128 Then
                        For Compte = 0 To 127
                            If pix24(Compte).Length = 2 Then
                                MSComm1.Output = pix24(Compte)
                            Else
                                MSComm1.Output = "0" + pix24(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)

                    Else
                        For Compte = 0 To 95
                            If pix24(Compte).Length = 2 Then
                                MSComm1.Output = pix24(Compte)
                            Else
                                MSComm1.Output = "0" + pix24(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)
                    End If
                Else
                    MsgBox("problème de communication")

                    Do Until MSComm1.InBufferCount = 0
                        output = output + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer

                End If

                Dim repli5 As String
                Dim secondis4 As Integer
                Dim begin4 As Date
                repli5 = ""
                secondis4 = 0
                begin4 = Now()
                ' Waits for the echo of the band 4 header.
                Do
                    Application.DoEvents()
                    secondis4 = DateDiff(DateInterval.Second, begin4, Now())
                    repli5 = repli5 + MSComm1.Input()

                Loop Until InStr(repli5, Chr(13)) Or (secondis4 > 10)


                If secondis4 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    Do Until MSComm1.InBufferCount = 0
                        output1 = output1 + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer
                End If

                ' Requires the w40 echo before band 5 is sent.
                If repli5 = "trame__" + CStr(ascenseur.Value()) + "w40" + Chr(13) Or repli5 = "trame__0" + CStr(ascenseur.Value()) + "w40" + Chr(13) Then
                    Dim Compte As Integer
                    Attente(100)

                    If ascenseur.Value() < 10 Then
                        ' Band 5 frame header ends in w50; its columns come from pix32.
                        MSComm1.Output = "trame__0" + CStr(ascenseur.Value()) + "w" + CStr(5) + "0"

                    Else
                        MSComm1.Output = "trame__" + CStr(ascenseur.Value()) + "w" + CStr(5) + "0"
                    End If
                    If image.Width = 128 Then
                        For Compte = 0 To 127
                            If pix32(Compte).Length = 2 Then
                                MSComm1.Output = pix32(Compte)
                            Else
                                MSComm1.Output = "0" + pix32(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)

                    Else
                        For Compte = 0 To 95
                            If pix32(Compte).Length = 2 Then
                                MSComm1.Output = pix32(Compte)
                            Else
                                MSComm1.Output = "0" + pix32(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)
                    End If
                Else
                    MsgBox("problème de communication")

                    Do Until MSComm1.InBufferCount = 0
                        output = output + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer

                End If

                Dim repli6 As String
                Dim secondis5 As Integer
                Dim begin5 As Date
                repli6 = ""
                secondis5 = 0
                begin5 = Now()
                ' Waits for the echo of the band 5 header.
                Do
                    Application.DoEvents()
                    secondis5 = DateDiff(DateInterval.Second, begin5, Now())
                    repli6 = repli6 + MSComm1.Input()

                Loop Until InStr(repli6, Chr(13)) Or (secondis5 > 10)


                If secondis5 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    Do Until MSComm1.InBufferCount = 0
                        output1 = output1 + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer
                End If

                ' Requires the w50 echo before band 6 is sent.
                If repli6 = "trame__" + CStr(ascenseur.Value()) + "w50" + Chr(13) Or repli6 = "trame__0" + CStr(ascenseur.Value()) + "w50" + Chr(13) Then
                    Dim Compte As Integer
                    Attente(100)

                    If ascenseur.Value() < 10 Then
                        ' Band 6 frame header ends in w60; its columns come from pix40.
                        MSComm1.Output = "trame__0" + CStr(ascenseur.Value()) + "w" + CStr(6) + "0"

                    Else
                        MSComm1.Output = "trame__" + CStr(ascenseur.Value()) + "w" + CStr(6) + "0"
                    End If
                    If image.Width = 128 Then
                        For Compte = 0 To 127
                            If pix40(Compte).Length = 2 Then
                                MSComm1.Output = pix40(Compte)
                            Else
                                MSComm1.Output = "0" + pix40(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)

                    Else
                        For Compte = 0 To 95
                            If pix40(Compte).Length = 2 Then
                                MSComm1.Output = pix40(Compte)
                            Else
                                MSComm1.Output = "0" + pix40(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)
                    End If
                Else
                    MsgBox("problème de communication")

                    Do Until MSComm1.InBufferCount = 0
                        output = output + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer

                End If

                Dim repli7 As String
                Dim secondis6 As Integer
                Dim begin6 As Date
                repli7 = ""
                secondis6 = 0
                begin6 = Now()
                ' Waits for the echo of the band 6 header.
                Do
                    Application.DoEvents()
                    secondis6 = DateDiff(DateInterval.Second, begin6, Now())
                    repli7 = repli7 + MSComm1.Input()

                Loop Until InStr(repli7, Chr(13)) Or (secondis6 > 10)


                If secondis6 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    Do Until MSComm1.InBufferCount = 0
                        output1 = output1 + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer
                End If

                ' Requires the w60 echo before band 7 is sent.
                If repli7 = "trame__" + CStr(ascenseur.Value()) + "w60" + Chr(13) Or repli7 = "trame__0" + CStr(ascenseur.Value()) + "w60" + Chr(13) Then
                    Dim Compte As Integer
                    Attente(100)

                    If ascenseur.Value() < 10 Then
                        ' Band 7 frame header ends in w70; its columns come from pix48.
                        MSComm1.Output = "trame__0" + CStr(ascenseur.Value()) + "w" + CStr(7) + "0"

                    Else
                        MSComm1.Output = "trame__" + CStr(ascenseur.Value()) + "w" + CStr(7) + "0"
                    End If
                    If image.Width = 128 Then
                        For Compte = 0 To 127
                            If pix48(Compte).Length = 2 Then
                                MSComm1.Output = pix48(Compte)
                            Else
                                MSComm1.Output = "0" + pix48(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)

                    Else
                        For Compte = 0 To 95
                            If pix48(Compte).Length = 2 Then
                                MSComm1.Output = pix48(Compte)
                            Else
                                MSComm1.Output = "0" + pix48(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)
                    End If
                Else
                    MsgBox("problème de communication")

                    Do Until MSComm1.InBufferCount = 0
                        output = output + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer

                End If

                Dim repli8 As String
                Dim secondis7 As Integer
                Dim begin7 As Date
                repli8 = ""
                secondis7 = 0
                begin7 = Now()
                ' Waits for the echo of the band 7 header.
                Do
                    Application.DoEvents()
                    secondis7 = DateDiff(DateInterval.Second, begin7, Now())
                    repli8 = repli8 + MSComm1.Input()

                Loop Until InStr(repli8, Chr(13)) Or (secondis7 > 10)


                If secondis7 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    Do Until MSComm1.InBufferCount = 0
                        output1 = output1 + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer
                End If

                ' Requires the w70 echo before the last band is sent.
                If repli8 = "trame__" + CStr(ascenseur.Value()) + "w70" + Chr(13) Or repli8 = "trame__0" + CStr(ascenseur.Value()) + "w70" + Chr(13) Then
                    Dim Compte As Integer
                    Attente(100)

                    If ascenseur.Value() < 10 Then
                        ' Band 8 frame header ends in w80; its columns come from pix56.
                        MSComm1.Output = "trame__0" + CStr(ascenseur.Value()) + "w" + CStr(8) + "0"

                    Else
                        MSComm1.Output = "trame__" + CStr(ascenseur.Value()) + "w" + CStr(8) + "0"
                    End If
                    If image.Width = 128 Then
                        For Compte = 0 To 127
                            If pix56(Compte).Length = 2 Then
                                MSComm1.Output = pix56(Compte)
                            Else
                                MSComm1.Output = "0" + pix56(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)

                    Else
                        For Compte = 0 To 95
                            If pix56(Compte).Length = 2 Then
                                MSComm1.Output = pix56(Compte)
                            Else
                                MSComm1.Output = "0" + pix56(Compte)
                            End If

                        Next
                        MSComm1.Output = Chr(13) + Chr(10)

                    End If
                Else
                    MsgBox("problème de communication")

                    Do Until MSComm1.InBufferCount = 0
                        output = output + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer

                End If
                ' The message box is modal, and the timer for the last echo starts only after it
                ' is dismissed. Bytes that arrive meanwhile stay buffered and are read by the loop
                ' below.
                MsgBox("Previsualisation sur l'Afficheur")
                Dim repli9 As String
                Dim secondis8 As Integer
                Dim begin8 As Date
                repli9 = ""
                secondis8 = 0
                begin8 = Now()
                ' Waits for the echo of the w80 header, which confirms all eight bands were
                ' received.
                Do
                    Application.DoEvents()
                    secondis8 = DateDiff(DateInterval.Second, begin8, Now())
                    repli9 = repli9 + MSComm1.Input()

                Loop Until InStr(repli9, Chr(13)) Or (secondis8 > 10)


                If secondis8 > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    Do Until MSComm1.InBufferCount = 0
                        output1 = output1 + MSComm1.Input()
                    Loop
                    MSComm1.PortOpen() = False
                    GoTo Traitementterminer
                End If

                ' Only after the w80 echo does the handler send disconn. Any other reply skips the
                ' disconnect and goes straight to the completion message.
                If repli9 = "trame__" + CStr(ascenseur.Value()) + "w80" + Chr(13) Or repli9 = "trame__0" + CStr(ascenseur.Value()) + "w80" + Chr(13) Then
                    Attente(100)

                    ' Asks the display to end the session, and its reply is checked below.
                    MSComm1.Output = "disconn"

                    Dim repli10 As String
                    Dim secondis9 As Integer
                    Dim begin9 As Date
                    repli10 = ""
                    secondis9 = 0
                    begin9 = Now()
                    ' Waits for the reply to disconn with the same timeout rule.
                    Do
                        Application.DoEvents()
                        secondis9 = DateDiff(DateInterval.Second, begin9, Now())
                        repli10 = repli10 + MSComm1.Input()


                    Loop Until InStr(repli10, Chr(13)) Or (secondis9 > 10)


                    If secondis9 > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        Do Until MSComm1.InBufferCount = 0
                            output = output + MSComm1.Input()
                        Loop
                        MSComm1.PortOpen() = False
                        GoTo Traitementterminer
                    End If


                    ' An exact "disconn" plus carriage return counts as a clean end: leftover
                    ' input is read off, then the port is closed.
                    If repli10 = "disconn" + Chr(13) Then

                        Do While MSComm1.InBufferCount <> 0

                            valeurpythoncheck = valeurpythoncheck + MSComm1.Input

                        Loop
                        MSComm1.PortOpen() = False

                    Else
                        ' A different reply goes through the riendutout and efface labels, which
                        ' read until the buffer is empty, then close the port and report the
                        ' disconnect problem.
                        GoTo efface
riendutout:
                        valeurpythoncheck = valeurpythoncheck + MSComm1.Input()
efface:
                        If MSComm1.InBufferCount <> 0 Then
                            GoTo riendutout
                        Else
                            MSComm1.PortOpen() = False
                            MsgBox("Problème de déconnexion")
                        End If
                    End If

                    ' Every outcome of the disconnect step ends at the completion message.
                    GoTo Traitementterminer

                End If
                ' Reached when the w80 echo does not match. It jumps over the labels below, which
                ' run only after the GoTo from the connect check.
                GoTo Traitementterminer
' Empties the receive buffer one read at a time, then closes the port and asks the user to check
' the serial cable.
massacre:
                valeurpythoncheck = valeurpythoncheck + MSComm1.Input
problemedecommunication:
                If MSComm1.InBufferCount <> 0 Then
                    GoTo massacre
                End If
                MSComm1.PortOpen() = False
                MsgBox("Vérifier que le câble série soit bien branché")
            Catch ex As Exception
                ' Shown for any exception inside the Try, most directly a port that cannot be
                ' opened.
                MsgBox("Veuillez vérifier que le port sélectionné est disponible")
            End Try
' Shared end point for success, timeouts, bad echoes and exceptions inside the size gate.
Traitementterminer:
            MsgBox("Traitement terminé")


        Else
            ' Shown when the selected pair is incomplete or the picture is smaller than 96 by 64.
            MsgBox("Pas d'image à transférer")
        End If
        ' Restores the controls for both outcomes of the gate. The list also enables MenuItem9,
        ' MenuItem10, MenuItem4, MenuItem5 and MenuItem11, which this handler never disabled.
        downloadbuton.Enabled = 1
        downloadbutontot.Enabled = 1
        uploadbuton.Enabled = 1
        uploadbutontot.Enabled = 1
        openbuton.Enabled = 1
        importimage.Enabled = 1
        newbuton.Enabled = 1
        editbuton.Enabled = 1
        exitbuton.Enabled = 1
        settingsbuton.Enabled = 1
        policebutton.Enabled = 1
        tablebutton.Enabled = 1
        MenuItem1.Enabled = 1
        MenuItem8.Enabled = 1
        MenuItem13.Enabled = 1
        MenuItem9.Enabled = 1
        MenuItem10.Enabled = 1
        MenuItem4.Enabled = 1
        MenuItem5.Enabled = 1
        MenuItem11.Enabled = 1
        echange.Enabled = 1
        ascenseur.Enabled = 1
        ascensup.Enabled = 1
        ascensdown.Enabled = 1
    End Sub

End Class
