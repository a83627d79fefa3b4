Imports CommBase
Imports System.IO
Imports System.IO.File
Imports System.Runtime.InteropServices 'rajouté pour Vista
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Captures the picture for the current slot. Each slot has two files: "N+.bmp" holds the full
    ''' capture and "N.bmp" holds the copy shrunk to 64 pixels high. Text slots use the same names
    ''' prefixed with "Texte". The button stays disabled until the end, so a second click cannot
    ''' start while files are being deleted and rewritten.
    ''' </summary>
    Public Sub editsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editsave.Click, MenuItem15.Click
        editsave.Enabled = False
        Dim chemin1, chemin2, chemin3, chemin4 As String 'temp1, temp2
        Dim imagecapture As Bitmap 'declaration de l'image 

        If (CheckBox1.Checked = False) Then
            chemin3 = chemindossier.Text + "\" + CStr(ascenseur.Value) + ".bmp"
            chemin4 = chemindossier.Text + "\" + CStr(ascenseur.Value) + "+.bmp"
        Else
            chemin3 = chemindossier.Text + "\" + "Texte" + CStr(ascenseur.Value) + ".bmp"
            chemin4 = chemindossier.Text + "\" + "Texte" + CStr(ascenseur.Value) + "+.bmp"
        End If

        chemin1 = System.IO.Directory.GetCurrentDirectory()
        Dim g As New ScreenCapture
        imagecapture = New Bitmap(g.CaptureWindow(Me.Handle))
        ' A rewritten slot keeps the width its shrunk file already has (128 or 96). A new slot
        ' gets 128.
        Dim widthAV As Integer 'test si l'image existe deja
        chemin1 = System.IO.Directory.GetCurrentDirectory()
        If (System.IO.File.Exists(chemin3) = False) Then
            widthAV = 128
        Else
            Using imageAV As Image = Bitmap.FromFile(chemin3)
                widthAV = imageAV.Width
            End Using
        End If 'fin test si l'image existe deja

        ' The shrunk file does not exist, so this is a first capture and nothing has to be deleted.
        If (System.IO.File.Exists(chemin3) = False) Then 'test si l'image n'existe pas et donc cree 1ere image cliconon

            Dim NewTaille As Size
            g.CaptureWindowToFile(ImagePrincipale.Handle, chemin4, System.Drawing.Imaging.ImageFormat.Bmp)
            ImagePrincipale.Image = Image.FromFile(chemin4)
            ' The target size is fixed at 128x64 whatever the size of the capture.
            NewTaille.Height = 64
            NewTaille.Width = 128
            PictureBox1.Image = RedimImage(ImagePrincipale.Image, NewTaille)
            PictureBox1.Image.Save(chemin3)

            ImagePrincipale.Image.Dispose()
            ImagePrincipale.Image = Image.FromFile(chemin4)
        Else
            chemin1 = chemindossier.Text + "\" + "temp1.bmp" ' doit deja exister car lors du modele choisit on les charge
            chemin2 = chemindossier.Text + "\" + "temp2.bmp" ' doit deja exister car lors du modele choisit on les charge
            ' Old temp copies are removed first because File.Copy with two arguments does not
            ' overwrite an existing file.
            System.IO.File.Delete(chemin1)
            System.IO.File.Delete(chemin2)
            ' This branch needs chemin3 to exist, which the test above ensures.
            System.IO.File.Copy(chemin3, chemindossier.Text + "\" + "temp1.bmp")
            System.IO.File.Copy(chemin3, chemindossier.Text + "\" + "temp2.bmp")
            ' Both boxes are shown from the temp copies, not from the slot files. Image.FromFile
            ' keeps its file locked until the image is released, and the slot files are deleted
            ' below.
            If ImagePrincipale.Image IsNot Nothing Then ImagePrincipale.Image.Dispose()
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            ImagePrincipale.Image = Image.FromFile(chemin1)
            PictureBox1.Image = Image.FromFile(chemin2)

            Dim ImageList1 As New ImageList() 'on cree un nouvel imagelist sans charger une image dans le vide.
            Dim i = 0
            System.IO.Directory.CreateDirectory("c:\IMAGES")

            Dim fi As System.IO.FileInfo
            Dim di As New System.IO.DirectoryInfo("c:\IMAGES\")
            For Each fi In di.GetFiles
                'Charge les images
                If fi.Extension = ".gif" Or fi.Extension = ".GIF" Or fi.Extension = ".jpg" Or fi.Extension = ".bmp" Then
                    ImageList1.Images.Add(Image.FromFile(fi.FullName))
                    i = i + 1
                End If
            Next fi
            'Efface l image
            ImagePrincipale.Image.Dispose()
            ' The images must be released, and lingering ones collected, before Kill. Kill fails
            ' on a file that an open image still holds.
            PictureBox1.Image.Dispose()
            ImagePrincipale.Image = Nothing
            PictureBox1.Image = Nothing
            GC.Collect()
            Attente(600)
            Kill(chemin3) 'supprime l'image d'origine 
            If (System.IO.File.Exists(chemin4) = True) Then
                Attente(600)
                Kill(chemin4) 'supprime declipage et la remplace par celle d'ints
            End If
            ' The new capture is taken after both boxes were emptied and the old files deleted. It
            ' replaces chemin4 and is then shrunk to 64 high at the slot's previous width into
            ' chemin3. Example: a slot saved 96 wide is rewritten as 96x64.
            g.CaptureWindowToFile(ImagePrincipale.Handle, chemin4, System.Drawing.Imaging.ImageFormat.Bmp)
            ImagePrincipale.Image = Image.FromFile(chemin4)
            Dim NewTaille As Size
            NewTaille.Height = 64
            NewTaille.Width = widthAV

            PictureBox1.Image = RedimImage(ImagePrincipale.Image, NewTaille)
            PictureBox1.Image.Save(chemin3)

            ' The main box is reloaded from the file just written, so what is shown matches
            ' chemin4 on disk.
            ImagePrincipale.Image = Image.FromFile(chemin4)


            ' The temp copies are removed so the next rewrite starts without them. Each delete is
            ' guarded because Kill fails on a missing file.
            If (System.IO.File.Exists(chemindossier.Text + "\" + "temp.bmp") = True) Then
                Attente(600)
                Kill(chemindossier.Text + "\" + "temp.bmp")
            End If
            If (System.IO.File.Exists(chemindossier.Text + "\" + "temp1.bmp") = True) Then
                Attente(600)
                Kill(chemindossier.Text + "\" + "temp1.bmp")
            End If
            If (System.IO.File.Exists(chemindossier.Text + "\" + "temp2.bmp") = True) Then
                Attente(600)
                Kill(chemindossier.Text + "\" + "temp2.bmp")
            End If
        End If 'fin test si l'image n'existe pas et donc cree 1ere image cliconon
        Attente(600)

        ' Re-enabled only here, after every file has been written.
        editsave.Enabled = True
    End Sub
    Public Shared Sub TestColor1(ByRef bmp As Bitmap, ByRef line1 As Integer, ByVal line2 As Integer)
    End Sub

    Public Shared Sub TestColor2(ByRef bmp As Bitmap, ByRef chemintableau As String, ByRef line1 As Integer, ByVal line2 As Integer)
    End Sub

    ''' <summary>
    ''' Appends one text line to tableau3.bin per call. The file is created if absent and is never
    ''' truncated. Pixels of rows line1..line2 are classed as 0 for pure white and 1 for any other
    ''' colour; alpha is ignored. Only the eight rows line1..line1+7 are packed. Rows past line2
    ''' stay 0 and read as white. TabPix indices run 0..128 by 0..64, so line1 + 7 must not exceed
    ''' 64, and line2 must be below bmp.Height.
    ''' </summary>
    Public Shared Sub TestColor3(ByRef bmp As Bitmap, ByRef line1 As Integer, ByVal line2 As Integer)
        Dim chemintableau2 = "C:\Program Files\MELBENOR\RVConfigurator\tableau3.bin"
        Dim Scolor As Color
        Dim t As Integer
        Dim H As String
        Dim SW As System.IO.StreamWriter

        Dim TabPix(128, 64) As Integer 'declare un tableau qui va servir à sauvegarder tous les pixels de l'image 128*64
        SW = New System.IO.StreamWriter(chemintableau2, True)

        '' Test si image 128 de large ou 96 de large
        Dim s As String
        Dim x, y, i As Integer
        ' A width of exactly 128 gives 128 columns. Any other width gives the first 96 columns, so
        ' the bitmap must be at least 96 wide.
        If bmp.Width = 128 Then 'Test si largeur image 128 ou 96 pour decompte pixels
            For y = line1 To line2
                For x = 0 To 127
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    ' Only pure white matches. Each channel has at most three digits, so a
                    ' nine-character "255255255" needs all three channels to be 255.
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 127
                ' Row line1 is bit 0 and row line1+7 is bit 7 of the column byte. Example: dark
                ' pixels only at rows line1 and line1+3 give 1 + 8 = 9.
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128

                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            ' Each entry is two hex digits, as in the other table files: 9 is written as "09" and
            ' 165 as "A5". Each call ends with exactly one line break.
            SW.WriteLine()
            SW.Close()

        Else
            ' Same classification and packing, limited to 96 columns.
            For y = line1 To line2
                For x = 0 To 95
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 95
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same as TestColor3, appending to tableau4.bin.
    ''' </summary>
    Public Shared Sub TestColor4(ByRef bmp As Bitmap, ByRef line1 As Integer, ByVal line2 As Integer)
        Dim chemintableau2 = "C:\Program Files\MELBENOR\RVConfigurator\tableau4.bin"
        Dim Scolor As Color
        Dim t As Integer
        Dim H As String
        Dim SW As System.IO.StreamWriter

        Dim TabPix(128, 64) As Integer 'declare un tableau qui va servir à sauvegarder tous les pixels de l'image 128*64
        SW = New System.IO.StreamWriter(chemintableau2, True)

        '' Test si image 128 de large ou 96 de large
        Dim s As String
        Dim x, y, i As Integer
        If bmp.Width = 128 Then 'Test si largeur image 128 ou 96 pour decompte pixels
            For y = line1 To line2
                For x = 0 To 127
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 127
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()

        Else
            For y = line1 To line2
                For x = 0 To 95
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 95
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same as TestColor3, appending to tableau5.bin.
    ''' </summary>
    Public Shared Sub TestColor5(ByRef bmp As Bitmap, ByRef line1 As Integer, ByVal line2 As Integer)
        Dim chemintableau2 = "C:\Program Files\MELBENOR\RVConfigurator\tableau5.bin"
        Dim Scolor As Color
        Dim t As Integer
        Dim H As String
        Dim SW As System.IO.StreamWriter

        Dim TabPix(128, 64) As Integer 'declare un tableau qui va servir à sauvegarder tous les pixels de l'image 128*64
        SW = New System.IO.StreamWriter(chemintableau2, True)

        '' Test si image 128 de large ou 96 de large
        Dim s As String
        Dim x, y, i As Integer
        If bmp.Width = 128 Then 'Test si largeur image 128 ou 96 pour decompte pixels
            For y = line1 To line2
                For x = 0 To 127
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 127
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()

        Else
            For y = line1 To line2
                For x = 0 To 95
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 95
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same as TestColor3, appending to tableau6.bin.
    ''' </summary>
    Public Shared Sub TestColor6(ByRef bmp As Bitmap, ByRef line1 As Integer, ByVal line2 As Integer)
        Dim chemintableau2 = "C:\Program Files\MELBENOR\RVConfigurator\tableau6.bin"
        Dim Scolor As Color
        Dim t As Integer
        Dim H As String
        Dim SW As System.IO.StreamWriter

        Dim TabPix(128, 64) As Integer 'declare un tableau qui va servir à sauvegarder tous les pixels de l'image 128*64
        SW = New System.IO.StreamWriter(chemintableau2, True)

        '' Test si image 128 de large ou 96 de large
        Dim s As String
        Dim x, y, i As Integer
        If bmp.Width = 128 Then 'Test si largeur image 128 ou 96 pour decompte pixels
            For y = line1 To line2
                For x = 0 To 127
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 127
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()

        Else
            For y = line1 To line2
                For x = 0 To 95
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 95
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same as TestColor3, appending to tableau7.bin.
    ''' </summary>
    Public Shared Sub TestColor7(ByRef bmp As Bitmap, ByRef line1 As Integer, ByVal line2 As Integer)
        Dim chemintableau2 = "C:\Program Files\MELBENOR\RVConfigurator\tableau7.bin"
        Dim Scolor As Color
        Dim t As Integer
        Dim H As String
        Dim SW As System.IO.StreamWriter

        Dim TabPix(128, 64) As Integer 'declare un tableau qui va servir à sauvegarder tous les pixels de l'image 128*64
        SW = New System.IO.StreamWriter(chemintableau2, True)

        '' Test si image 128 de large ou 96 de large
        Dim s As String
        Dim x, y, i As Integer
        If bmp.Width = 128 Then 'Test si largeur image 128 ou 96 pour decompte pixels
            For y = line1 To line2
                For x = 0 To 127
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 127
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()

        Else
            For y = line1 To line2
                For x = 0 To 95
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 95
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same as TestColor3, appending to tableau8.bin.
    ''' </summary>
    Public Shared Sub TestColor8(ByRef bmp As Bitmap, ByRef line1 As Integer, ByVal line2 As Integer)
        Dim chemintableau2 = "C:\Program Files\MELBENOR\RVConfigurator\tableau8.bin"
        Dim Scolor As Color
        Dim t As Integer
        Dim H As String
        Dim SW As System.IO.StreamWriter

        Dim TabPix(128, 64) As Integer 'declare un tableau qui va servir à sauvegarder tous les pixels de l'image 128*64
        SW = New System.IO.StreamWriter(chemintableau2, True)

        '' Test si image 128 de large ou 96 de large
        Dim s As String
        Dim x, y, i As Integer
        If bmp.Width = 128 Then 'Test si largeur image 128 ou 96 pour decompte pixels
            For y = line1 To line2
                For x = 0 To 127
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 127
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()

        Else
            For y = line1 To line2
                For x = 0 To 95
                    Scolor = bmp.GetPixel(x, y)
                    s = CStr(Scolor.R) + CStr(Scolor.G) + CStr(Scolor.B)
                    If (s = "255255255") Then
                        TabPix(x, y) = 0
                    ElseIf (s <> "255255255") Then
                        TabPix(x, y) = 1
                    End If
                Next
            Next
            y = line1
            For x = 0 To 95
                t = TabPix(x, line1) + TabPix(x, line1 + 1) * 2 + TabPix(x, line1 + 2) * 4 + TabPix(x, line1 + 3) * 8 + TabPix(x, line1 + 4) * 16 + TabPix(x, line1 + 5) * 32 + TabPix(x, line1 + 6) * 64 + TabPix(x, line1 + 7) * 128
                'Conversion de l 'integer a hexa
                H = Hex(t).PadLeft(2, "0"c)
                'Et on ecrit ca dans un fichier
                SW.Write(H)
            Next
            SW.WriteLine()
            SW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Moves to the next slot and shows what it holds. At slot 32 the value stays put and only a
    ''' message is shown.
    ''' </summary>
    Private Sub ascensup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ascensup.Click
        Dim chemin0, chemin1, chemin2, chemin4, chemin5, chemin6 As String
        Dim nbimage As String
        Dim typeimage As String
        Dim typeimage2 As String

        If (ascenseur.Value <> 32) Then
            ascenseur.Value = ascenseur.Value + 1
            Etage.Text() = "Image " + CStr(ascenseur.Value)

            chemin0 = System.IO.Directory.GetCurrentDirectory()
            ' Capture stays off until the slot type is known. Only picture slots turn it back on.
            editsave.Enabled = False
            ' Labels are two-digit: slot 5 shows "Image 05".
            If (ascenseur.Value < 10) Then
                Etage.Text() = "Image " + "0" + CStr(ascenseur.Value)
            Else
                Etage.Text() = "Image " + CStr(ascenseur.Value)
            End If
            chemin1 = chemindossier.Text + "\" + CStr(ascenseur.Value) + ".bmp"
            chemin4 = chemindossier.Text + "\" + CStr(ascenseur.Value) + "+.bmp"
            ' "0.bmp" is the placeholder shown when a slot has no saved file yet, so it must exist
            ' in the folder.
            chemin2 = chemindossier.Text + "\" + "0.bmp"
            chemin5 = chemindossier.Text + "\" + "Texte" + CStr(ascenseur.Value) + ".bmp"
            chemin6 = chemindossier.Text + "\" + "Texte" + CStr(ascenseur.Value) + "+.bmp"

            'on recupere le nombre d'image dans le RVConfigurator.ini si cest image on affiche la photo si cest texte on affiche la BITMAP.

            Call Get_Private_Profile_String("General", "NbImage", CStr(32), nbimage, chemindossier.Text + "\" + "RVConfigurator.ini")
            ' The slot type comes from section "ImageN" of RVConfigurator.ini, and a missing key
            ' defaults to "T". Only "B" after trimming selects picture mode. Any other value,
            ' including an empty one, is treated as text.
            Call Get_Private_Profile_String("Image" + Trim$(Str(ascenseur.Value)), "ImageType", "T", typeimage, chemindossier.Text + "\" + "RVConfigurator.ini")


            typeimage2 = (Mid(typeimage, 1, 1) + "-" + Str(Len(typeimage)))
            If Trim(typeimage) = "B" Then
                'si cest l'image alors on efface le texte et on affiche l'image
                CheckBox1.Checked = False
                ImagePrincipale.Visible = True
                Textebox1.Image = Nothing
                Textebox1.Text = Nothing
                Textebox1.Visible = False
                Texte.Enabled = False
                Texte.Text = ("")

                ' The slot number and its type are recorded in these two boxes.
                imagedest.Text = CStr(ascenseur.Value) 'memorisation variables
                TypeDest.Text = "B"
                editsave.Enabled = True

                ' N.bmp and N+.bmp must both exist, or 0.bmp is shown.
                If (System.IO.File.Exists(chemin1) = True) AndAlso (System.IO.File.Exists(chemin4) = True) Then
                    'on affiche l'imageprincipale
                    Textebox1.Image = Nothing
                    If ImagePrincipale.Image IsNot Nothing Then ImagePrincipale.Image.Dispose()
                    If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                    ImagePrincipale.Image = Bitmap.FromFile(chemin4)
                    PictureBox1.Image = Bitmap.FromFile(chemin1)


                Else
                    ' ou on affiche la 0bmp qui wait
                    Textebox1.Image = Nothing
                    ImagePrincipale.Image = Bitmap.FromFile(chemin2)
                    PictureBox1.Image = Bitmap.FromFile(chemin2)
                End If


            Else

                ' Text mode: the label shows the full "Texte N+.bmp" capture in place of the
                ' picture box, and the preview shows "Texte N.bmp".
                CheckBox1.Checked = True
                ImagePrincipale.Visible = False
                ImagePrincipale.Image = Nothing
                Textebox1.Text = Nothing
                Textebox1.Visible = True
                Texte.Enabled = True
                Texte.Text = ("")

                imagedest.Text = CStr(ascenseur.Value) 'memorisation variables
                TypeDest.Text = "T"
                editsave.Enabled = False


                ' The shrunk text file and its "+" file must both exist.
                If (System.IO.File.Exists(chemin5) = True) AndAlso (System.IO.File.Exists(chemin6) = True) Then
                    ImagePrincipale.Image = Nothing

                    Textebox1.Image = Bitmap.FromFile(chemin6)

                    PictureBox1.Image = Bitmap.FromFile(chemin5)


                Else
                    ' ou on affiche la 0bmp qui wait
                    ImagePrincipale.Image = Nothing

                    Textebox1.Image = Bitmap.FromFile(chemin2)

                    PictureBox1.Image = Bitmap.FromFile(chemin2)
                End If

            End If


        Else
            MsgBox("Vous n'irez pas plus haut")
        End If
    End Sub

End Class
