' Reads one stored image back from an LCD display over a serial port and shows it enlarged on the
' form. The click handler locks the controls, opens MSComm1 and runs a text exchange in which each
' command must be answered by a line ending in a carriage return within about ten seconds:
' connect, a selection frame for the image number held in ascenseur, eight page requests, then
' disconn. Each page reply is appended as hex text to its own tableaurecup file. Those files are
' then decoded bit by bit into a 128 by 64 monochrome bitmap, eight rows per file. That bitmap is
' enlarged threefold and placed in Textebox1 or ImagePrincipale according to CheckBox1, and the
' controls are unlocked.
Imports System.Web.Services.Protocols
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports Microsoft.Win32


Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fetches the image numbered by ascenseur from the display as eight 8-row pages and renders
    ''' it. Apart from a timeout on the very first connect, every failure only ends the serial
    ''' exchange early and still falls through to decoding whatever page files were written, so a
    ''' partial transfer shows only the pages that arrived.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' Eight scratch files, one per 8-row page of the 128 by 64 image: once decoded, file n
        ' fills rows 8(n-1) to 8n-1.
        Dim FichierTableauCompletp1 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup1.bin"
        Dim FichierTableauCompletp2 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup2.bin"
        Dim FichierTableauCompletp3 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup3.bin"
        Dim FichierTableauCompletp4 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup4.bin"
        Dim FichierTableauCompletp5 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup5.bin"
        Dim FichierTableauCompletp6 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup6.bin"
        Dim FichierTableauCompletp7 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup7.bin"
        Dim FichierTableauCompletp8 As String = "C:\Program Files\MELBENOR\RVConfigurator\tableaurecup8.bin"
        ' valeur holds one page's hex text, chaine accumulates each reply, and B and Chemin
        ' collect bytes drained from the input buffer before the port is closed.
        Dim valeur, B, Chemin, chaine As String

        ' Pages are written with an appending StreamWriter and read back through the first line
        ' only, so an old file would supply a stale page. Deleting them first also means a page
        ' this run never receives is absent, and its decoding block is skipped. File.Delete does
        ' not fail when the file is missing.
        IO.File.Delete(FichierTableauCompletp1)
        IO.File.Delete(FichierTableauCompletp2)
        IO.File.Delete(FichierTableauCompletp3)
        IO.File.Delete(FichierTableauCompletp4)
        IO.File.Delete(FichierTableauCompletp5)
        IO.File.Delete(FichierTableauCompletp6)
        IO.File.Delete(FichierTableauCompletp7)
        IO.File.Delete(FichierTableauCompletp8)

        ' Application.DoEvents lets UI events run while the exchange waits, so with these controls
        ' disabled no other transfer can be started and ascenseur cannot change mid-exchange.
        downloadbuton.Enabled = False
        downloadbutontot.Enabled = False
        uploadbuton.Enabled = False
        importimage.Enabled = False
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

        ' The drawing tools of the edit mode are hidden for the duration of the transfer.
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

        Dim Couleur As Color
        Dim CheminDossierImage As String          'image principale
        Dim CheminDossierImageTexte As String     'image texte
        Dim CheminDossierImage0 As String
        Dim CheminDossierCourant As String        'emplacement du .exe
        Dim Ligne As Integer
        Dim colonne As Integer
        ' CheckBox1 chooses between the text-image variant, with the Texte prefix, and the main
        ' image; the same check decides at the end which picture box receives the result.
        If CheckBox1.Checked = False Then
            CheminDossierImage = chemindossier.Text + "\" + CStr(ascenseur.Value) + ".bmp"
            CheminDossierImageTexte = chemindossier.Text + "\" + CStr(ascenseur.Value) + "+.bmp"
        Else
            CheminDossierImage = chemindossier.Text + "\Texte" + CStr(ascenseur.Value) + ".bmp"
            CheminDossierImageTexte = chemindossier.Text + "\Texte" + CStr(ascenseur.Value) + "+.bmp"
        End If
        CheminDossierImage0 = chemindossier.Text + "\0.bmp"
        CheminDossierCourant = Directory.GetCurrentDirectory()
        ' The label is padded to two digits: ascenseur 5 gives "Image 05" and 12 gives "Image 12".
        ' The request frames below use the same padding.
        If ascenseur.Value < 10 Then
            Etage.Text = "Image 0" + CStr(ascenseur.Value)
        Else
            Etage.Text = "Image " + CStr(ascenseur.Value)
        End If
        '''''''''''''''''''''''''''on determine le numéro de port com a gerer
        Dim TableauCaractere(128) As String
        ' Only COM1 to COM4 are recognised; any other text leaves PortSelectionné at whatever
        ' value it already held.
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
        ' 38400 baud, no parity, 8 data bits, 1 stop bit; the display has to use the same line
        ' settings.
        MSComm1.Settings = "38400,N,8,1"
        ' Any exception inside the exchange, including failure to open the port, lands in the
        ' Catch, which closes the port and then lets decoding run.
        Try

            MSComm1.PortOpen = True
            ' Commands are sent as bare strings with no terminator, while every reply is expected
            ' to end in a carriage return, which is how each wait loop knows the reply is
            ' complete.
            MSComm1.Output = "connect"
            ' Chaine and chaine are one variable, since Visual Basic names are not case sensitive.
            Chaine = ""
            Dim Increment As Object
            'returns current time
            Dim datetimestart As Object
            Increment = 0
            datetimestart = Now
            ' Polls the input buffer and appends whatever has arrived, until a carriage return
            ' appears or DateDiff counts more than 10 second boundaries since the start. That is
            ' between 10 and 11 seconds of real time. DoEvents keeps the form responsive
            ' meanwhile.
            Do
                Application.DoEvents()
                'get time difference between datetime variables
                Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                Chaine = Chaine + MSComm1.Input
            Loop Until InStr(Chaine, Chr(13)) Or Increment > 10
            ' Only this first timeout restores the controls itself and leaves the method, so
            ' nothing is decoded and the page files stay deleted.
            If Increment > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                ' Leftover bytes are read out of the input buffer so that the port closes with it
                ' empty.
                While (MSComm1.InBufferCount)
                    B = B + MSComm1.Input
                End While
                MSComm1.PortOpen = False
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
                echange.Enabled = True
                ascenseur.Enabled = True
                ascensup.Enabled = True
                ascensdown.Enabled = True

                Exit Sub
            End If
            ' Only an exact "connect" plus carriage return leads to the image selection and page
            ' 1; any other reply skips this block and goes straight on to the page 2 request.
            If Chaine = "connect" & Chr(13) Then
                ' The selection frame is "trame__", the two-digit image number and "r00", 12
                ' characters for numbers below 100; for image 5 it reads "trame__05r00".
                If ascenseur.Value < 10 Then
                    MSComm1.Output = "trame__0" + CStr(ascenseur.Value) + "r00"
                Else
                    MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r00"
                End If
                chaine = ""
                Increment = 0
                datetimestart = Now
                Do
                    Application.DoEvents()

                    'get time difference between datetime variables
                    Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                    chaine = chaine + MSComm1.Input
                Loop Until InStr(chaine, Chr(13)) Or Increment > 10

                ' A timeout while waiting for the selection echo closes the port before any page
                ' file exists, so decoding finds nothing.
                If Increment > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    While (MSComm1.InBufferCount)
                        B = B + MSComm1.Input
                    End While

                    MSComm1.PortOpen = False
                    Exit Try
                End If
                ' The display must echo the selection frame exactly. Both the padded and the
                ' unpadded spelling are accepted, and page 1 is requested only after a matching
                ' echo.
                If chaine = "trame__" + CStr(ascenseur.Value) + "r00" + Chr(13) Or chaine = "trame__0" + CStr(ascenseur.Value) + "r00" + Chr(13) Then
                    ' Attente(100) is called only here, before page 1; the later page requests are
                    ' sent as soon as the previous reply has been stored.
                    Call Attente(100)
                    If ascenseur.Value < 10 Then
                        ' Page requests put the page digit between "r" and "0", r10 for page 1 up
                        ' to r80 for page 8, keeping the 12-character layout of the selection
                        ' frame.
                        MSComm1.Output = "trame__0" + CStr(ascenseur.Value) + "r" + CStr(1) + "0"
                    Else
                        MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r" + CStr(1) + "0"
                    End If
                    Chaine = ""
                    Increment = 0
                    datetimestart = Now
                    Do
                        Application.DoEvents()
                        'get time difference between datetime variables
                        Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                        Chaine = Chaine + MSComm1.Input
                    Loop Until InStr(Chaine, Chr(13)) Or Increment > 10

                    ' A timeout on page 1 aborts every remaining request, so no page file is
                    ' written.
                    If Increment > 10 Then
                        MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                        While (MSComm1.InBufferCount)
                            B = B + MSComm1.Input
                        End While

                        MSComm1.PortOpen = False
                        Exit Try
                    End If
                    ' The reply is taken from its 13th character, for at most 256 characters. The
                    ' first 12 characters, the same length as the request frame, are skipped. The
                    ' 256 hex characters give 128 two-digit pairs, one per display column, and a
                    ' carriage return after them is cut off.
                    valeur = Mid(Chaine, 13, 255 + 1)
                    ' The file was deleted at the start, so this append leaves a single line
                    ' holding page 1, which is what the decoder reads back.
                    Dim writer As New System.IO.StreamWriter(FichierTableauCompletp1, True)
                    writer.Write(valeur)
                    writer.WriteLine()
                    writer.Close()
                Else
                    MsgBox("problème de communication")
                    While (MSComm1.InBufferCount)
                        B = B + MSComm1.Input
                    End While

                    MSComm1.PortOpen = False
                    Exit Try
                End If
            End If
            ' Page 2 request (r20). Neither this reply nor those of later pages is compared with
            ' anything before its slice is stored.
            If ascenseur.Value < 10 Then
                MSComm1.Output = "trame__0" + CStr(ascenseur.Value) + "r20"
            Else
                MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r20"
            End If
            chaine = ""
            Increment = 0
            datetimestart = Now
            Do
                Application.DoEvents()

                'get time difference between datetime variables
                Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                chaine = chaine + MSComm1.Input
            Loop Until InStr(chaine, Chr(13)) Or Increment > 10

            ' A timeout on any page leaves that page and all later ones unwritten. Exit Try skips
            ' the remaining requests and disconn, but not the decoding.
            If Increment > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                While (MSComm1.InBufferCount)
                    B = B + MSComm1.Input
                End While

                MSComm1.PortOpen = False
                Exit Try
            End If
            ' Same slicing as page 1, taking 256 hex characters after the 12-character prefix,
            ' stored as the only line of file 2.
            valeur = Mid(chaine, 13, 255 + 1)
            Dim writer1 As New System.IO.StreamWriter(FichierTableauCompletp2, True)
            writer1.Write(valeur)
            writer1.WriteLine()
            writer1.Close()
            ' Pages 3 to 8 repeat the request, wait, timeout check and store sequence, changing
            ' only the request digit and the target file.
            If ascenseur.Value < 10 Then
                MSComm1.Output = "trame__0" + CStr(ascenseur.Value) + "r30"
            Else
                MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r30"
            End If
            chaine = ""
            Increment = 0
            datetimestart = Now
            Do
                Application.DoEvents()

                'get time difference between datetime variables
                Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                chaine = chaine + MSComm1.Input
            Loop Until InStr(chaine, Chr(13)) Or Increment > 10

            If Increment > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                While (MSComm1.InBufferCount)
                    B = B + MSComm1.Input
                End While

                MSComm1.PortOpen = False
                Exit Try
            End If
            ' Page 3 will fill rows 16 to 23 once decoded.
            valeur = Mid(chaine, 13, 255 + 1)
            Dim writer3 As New System.IO.StreamWriter(FichierTableauCompletp3, True)
            writer3.Write(valeur)
            writer3.WriteLine()
            writer3.Close()
            If ascenseur.Value < 10 Then
                MSComm1.Output = "trame__0" + CStr(ascenseur.Value) + "r40"
            Else
                MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r40"
            End If
            chaine = ""
            Increment = 0
            datetimestart = Now
            Do
                Application.DoEvents()

                'get time difference between datetime variables
                Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                chaine = chaine + MSComm1.Input
            Loop Until InStr(chaine, Chr(13)) Or Increment > 10

            If Increment > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                While (MSComm1.InBufferCount)
                    B = B + MSComm1.Input
                End While

                MSComm1.PortOpen = False
                Exit Try
            End If
            valeur = Mid(chaine, 13, 255 + 1)
            Dim writer4 As New System.IO.StreamWriter(FichierTableauCompletp4, True)
            writer4.Write(valeur)
            writer4.WriteLine()
            writer4.Close()
            If ascenseur.Value < 10 Then
                MSComm1.Output = "trame__0" + CStr(ascenseur.Value) + "r50"
            Else
                MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r50"
            End If
            chaine = ""
            Increment = 0
            datetimestart = Now
            Do
                Application.DoEvents()

                'get time difference between datetime variables
                Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                chaine = chaine + MSComm1.Input
            Loop Until InStr(chaine, Chr(13)) Or Increment > 10

            If Increment > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                While (MSComm1.InBufferCount)
                    B = B + MSComm1.Input
                End While

                MSComm1.PortOpen = False
                Exit Try
            End If
            ' Page 5 will fill rows 32 to 39.
            valeur = Mid(chaine, 13, 255 + 1)
            Dim writer5 As New System.IO.StreamWriter(FichierTableauCompletp5, True)
            writer5.Write(valeur)
            writer5.WriteLine()
            writer5.Close()
            If ascenseur.Value < 10 Then
                MSComm1.Output = "trame__0" + CStr(ascenseur.Value) + "r60"
            Else
                MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r60"
            End If
            chaine = ""
            Increment = 0
            datetimestart = Now
            Do
                Application.DoEvents()

                'get time difference between datetime variables
                Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                chaine = chaine + MSComm1.Input
            Loop Until InStr(chaine, Chr(13)) Or Increment > 10

            If Increment > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                While (MSComm1.InBufferCount)
                    B = B + MSComm1.Input
                End While

                MSComm1.PortOpen = False
                Exit Try
            End If
            valeur = Mid(chaine, 13, 255 + 1)
            Dim writer6 As New System.IO.StreamWriter(FichierTableauCompletp6, True)
            writer6.Write(valeur)
            writer6.WriteLine()
            writer6.Close()
            If ascenseur.Value < 10 Then
                MSComm1.Output = "trame__0" + CStr(ascenseur.Value) + "r70"
            Else
                MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r70"
            End If
            chaine = ""
            Increment = 0
            datetimestart = Now
            Do
                Application.DoEvents()

                'get time difference between datetime variables
                Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                chaine = chaine + MSComm1.Input
            Loop Until InStr(chaine, Chr(13)) Or Increment > 10

            If Increment > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                While (MSComm1.InBufferCount)
                    B = B + MSComm1.Input
                End While

                MSComm1.PortOpen = False
                Exit Try
            End If
            ' Page 7 will fill rows 48 to 55.
            valeur = Mid(chaine, 13, 255 + 1)
            Dim writer7 As New System.IO.StreamWriter(FichierTableauCompletp7, True)
            writer7.Write(valeur)
            writer7.WriteLine()
            writer7.Close()
            If ascenseur.Value < 10 Then
                MSComm1.Output = "trame__0" + CStr(ascenseur.Value) + "r80"
            Else
                MSComm1.Output = "trame__" + CStr(ascenseur.Value) + "r80"
            End If
            chaine = ""
            Increment = 0
            datetimestart = Now
            Do
                Application.DoEvents()

                'get time difference between datetime variables
                Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                chaine = chaine + MSComm1.Input
            Loop Until InStr(chaine, Chr(13)) Or Increment > 10

            If Increment > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                While (MSComm1.InBufferCount)
                    B = B + MSComm1.Input
                End While

                MSComm1.PortOpen = False
                Exit Try
            End If
            ' Page 8 fills rows 56 to 63, the bottom of the 64-row image.
            valeur = Mid(chaine, 13, 255 + 1)
            Dim writer8 As New System.IO.StreamWriter(FichierTableauCompletp8, True)
            writer8.Write(valeur)
            writer8.WriteLine()
            writer8.Close()
            ' disconn ends the session; the display is expected to echo it followed by a carriage
            ' return.
            MSComm1.Output = "disconn"
            chaine = ""
            Increment = 0
            datetimestart = Now
            Do
                Application.DoEvents()

                'get time difference between datetime variables
                Increment = DateDiff(DateInterval.Second, datetimestart, Now)
                chaine = chaine + MSComm1.Input
            Loop Until InStr(chaine, Chr(13)) Or Increment > 10

            If Increment > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                While (MSComm1.InBufferCount)
                    B = B + MSComm1.Input
                End While

                MSComm1.PortOpen = False
                Exit Try
            End If
            ' A wrong disconn reply is reported, but the pages already stored are kept and still
            ' decoded.
            If chaine <> "disconn" + Chr(13) Then
                Do While (MSComm1.InBufferCount)
                    B = B + MSComm1.Input
                Loop
                MSComm1.PortOpen = False
                MsgBox("Problème de déconnexion")
            Else
                ' On a clean disconnect, any bytes still waiting are read into Chemin before the
                ' port closes.
                Do While (MSComm1.InBufferCount)
                    Chemin = Chemin + MSComm1.Input
                Loop
                MSComm1.PortOpen = False
            End If
        Catch Ex As Exception
            ' The port is not open when the exception came from opening it, so it is drained and
            ' closed only when PortOpen is true.
            If MSComm1.PortOpen Then
                Do While (MSComm1.InBufferCount)
                    Chemin = Chemin + MSComm1.Input
                Loop
                MSComm1.PortOpen = False
            End If
            MsgBox("Veuillez vérifier que le port sélectionné est disponible")
        End Try
        ' 128 columns by 64 rows, one pixel per display dot. A new 32-bit ARGB bitmap starts with
        ' every pixel zero, so rows belonging to a missing page keep that value and come out black
        ' in the enlargement.
        Dim Image99 As New Bitmap(128, 64, Imaging.PixelFormat.Format32bppArgb) 'image retraitée

        ' Page 1 decoding covers rows 0 to 7. Each of the 128 outer iterations handles one column:
        ' bbb steps 1, 3, 5 and so on up to 255 across the hex pairs, while b2 counts columns 0 to
        ' 127.
        If IO.File.Exists(FichierTableauCompletp1) = True Then

            Dim g As Integer
            Dim b2 As Integer
            b2 = -1

            For bbb As Integer = 1 To 255 Step 2
                b2 = b2 + 1
                ' The reader is opened again for every column, so ReadLine always returns the
                ' file's first line, the one written during this run.
                Dim readerpart1 As New System.IO.StreamReader(FichierTableauCompletp1, True)
                Dim valeurhexa As String = Mid(readerpart1.ReadLine, bbb, 2)
                ' The two characters go through HexStrToInt and the result is tested bit by bit.
                ' For example, if it returns 5, bits 0 and 2 are set, so rows 0 and 2 of this
                ' column turn black and the other six white.
                Dim valeurexacte As String = CStr(HexStrToInt(valeurhexa))
                Dim IntegerArray(8) As Integer
                For g = 0 To 7 Step 1
                    Dim h As Integer = g
                    ' Bit g of the column byte gives row g of the page: bit 0 is the page's top
                    ' row and bit 7 its bottom row, and a set bit means black.
                    Dim i As Integer = 2 ^ g
                    Dim result As Boolean = ((CLng(valeurexacte)) And i)
                    If result = True Then
                        IntegerArray(g + 1) = 1
                        Image99.SetPixel(b2, h, System.Drawing.Color.Black)
                    Else
                        IntegerArray(g + 1) = 0
                        Image99.SetPixel(b2, h, System.Drawing.Color.White)
                    End If
                    readerpart1.Close()
                Next
            Next
            ' Every page block that runs assigns the same Image99 object to PictureBox1, so later
            ' pages draw into the bitmap it already holds.
            PictureBox1.Image = Image99

        End If

        ' Page 2 is decoded exactly like page 1 but shifted 8 rows down. Page n uses an offset of
        ' 8(n-1), so bit 3 of page 5 lands on row 35.
        If System.IO.File.Exists(FichierTableauCompletp2) Then
            Dim g As Integer
            Dim b2 As Integer
            Dim aaa As Integer
            b2 = -1

            For aaa = 1 To 255 Step 2
                b2 = b2 + 1
                Dim readerpart1 As New System.IO.StreamReader(FichierTableauCompletp2, True)
                Dim valeurhexa As String = Mid(readerpart1.ReadLine, aaa, 2)
                Dim valeurexacte As String = CStr(HexStrToInt(valeurhexa))
                Dim IntegerArray8(8) As Integer
                For g = 0 To 7 Step 1
                    ' With bit 0 set in the first pair of page 2, pixel (0, 8) becomes black.
                    Dim h As Integer = g + 8
                    Dim i As Integer = 2 ^ g
                    Dim result As Boolean = ((CLng(valeurexacte)) And i)
                    If result = True Then
                        IntegerArray8(g + 1) = 1
                        Image99.SetPixel(b2, h, System.Drawing.Color.Black)
                    Else
                        IntegerArray8(g + 1) = 0
                        Image99.SetPixel(b2, h, System.Drawing.Color.White)
                    End If
                    readerpart1.Close()
                Next
            Next
            PictureBox1.Image = Image99

        End If

        ' Page 3 fills rows 16 to 23.
        If System.IO.File.Exists(FichierTableauCompletp3) Then
            Dim g As Integer
            Dim b2 As Integer
            Dim aaa As Integer
            b2 = -1

            For aaa = 1 To 255 Step 2
                b2 = b2 + 1
                Dim readerpart1 As New System.IO.StreamReader(FichierTableauCompletp3, True)
                Dim valeurhexa As String = Mid(readerpart1.ReadLine, aaa, 2)
                Dim valeurexacte As String = CStr(HexStrToInt(valeurhexa))
                Dim IntegerArray16(8) As Integer
                For g = 0 To 7 Step 1
                    Dim h As Integer = g + 16
                    Dim i As Integer = 2 ^ g
                    Dim result As Boolean = ((CLng(valeurexacte)) And i)
                    If result = True Then
                        IntegerArray16(g + 1) = 1
                        Image99.SetPixel(b2, h, System.Drawing.Color.Black)
                    Else
                        IntegerArray16(g + 1) = 0
                        Image99.SetPixel(b2, h, System.Drawing.Color.White)
                    End If
                    readerpart1.Close()
                Next
            Next
            PictureBox1.Image = Image99

        End If

        ' Page 4 fills rows 24 to 31.
        If System.IO.File.Exists(FichierTableauCompletp4) Then
            Dim g As Integer
            Dim b2 As Integer
            Dim aaa As Integer
            b2 = -1

            For aaa = 1 To 255 Step 2
                b2 = b2 + 1
                Dim readerpart1 As New System.IO.StreamReader(FichierTableauCompletp4, True)
                Dim valeurhexa As String = Mid(readerpart1.ReadLine, aaa, 2)
                Dim valeurexacte As String = CStr(HexStrToInt(valeurhexa))
                Dim IntegerArray16(8) As Integer
                For g = 0 To 7 Step 1
                    Dim h As Integer = g + 24
                    Dim i As Integer = 2 ^ g
                    Dim result As Boolean = ((CLng(valeurexacte)) And i)
                    If result = True Then
                        IntegerArray16(g + 1) = 1
                        Image99.SetPixel(b2, h, System.Drawing.Color.Black)
                    Else
                        IntegerArray16(g + 1) = 0
                        Image99.SetPixel(b2, h, System.Drawing.Color.White)
                    End If
                    readerpart1.Close()
                Next
            Next
            PictureBox1.Image = Image99

        End If

        ' Page 5 fills rows 32 to 39.
        If System.IO.File.Exists(FichierTableauCompletp5) Then
            Dim g As Integer
            Dim b2 As Integer
            Dim aaa As Integer
            b2 = -1

            For aaa = 1 To 255 Step 2
                b2 = b2 + 1
                Dim readerpart1 As New System.IO.StreamReader(FichierTableauCompletp5, True)
                Dim valeurhexa As String = Mid(readerpart1.ReadLine, aaa, 2)
                Dim valeurexacte As String = CStr(HexStrToInt(valeurhexa))
                Dim IntegerArray16(8) As Integer
                For g = 0 To 7 Step 1
                    Dim h As Integer = g + 32
                    Dim i As Integer = 2 ^ g
                    Dim result As Boolean = ((CLng(valeurexacte)) And i)
                    If result = True Then
                        IntegerArray16(g + 1) = 1
                        Image99.SetPixel(b2, h, System.Drawing.Color.Black)
                    Else
                        IntegerArray16(g + 1) = 0
                        Image99.SetPixel(b2, h, System.Drawing.Color.White)
                    End If
                    readerpart1.Close()
                Next
            Next
            PictureBox1.Image = Image99

        End If

        ' Page 6 fills rows 40 to 47.
        If System.IO.File.Exists(FichierTableauCompletp6) Then
            Dim g As Integer
            Dim b2 As Integer
            Dim aaa As Integer
            b2 = -1

            For aaa = 1 To 255 Step 2
                b2 = b2 + 1
                Dim readerpart1 As New System.IO.StreamReader(FichierTableauCompletp6, True)
                Dim valeurhexa As String = Mid(readerpart1.ReadLine, aaa, 2)
                Dim valeurexacte As String = CStr(HexStrToInt(valeurhexa))
                Dim IntegerArray16(8) As Integer
                For g = 0 To 7 Step 1
                    Dim h As Integer = g + 40
                    Dim i As Integer = 2 ^ g
                    Dim result As Boolean = ((CLng(valeurexacte)) And i)
                    If result = True Then
                        IntegerArray16(g + 1) = 1
                        Image99.SetPixel(b2, h, System.Drawing.Color.Black)
                    Else
                        IntegerArray16(g + 1) = 0
                        Image99.SetPixel(b2, h, System.Drawing.Color.White)
                    End If
                    readerpart1.Close()
                Next
            Next
            PictureBox1.Image = Image99

        End If
        ' Page 7 fills rows 48 to 55.
        If System.IO.File.Exists(FichierTableauCompletp7) Then
            Dim g As Integer
            Dim b2 As Integer
            Dim aaa As Integer
            b2 = -1

            For aaa = 1 To 255 Step 2
                b2 = b2 + 1
                Dim readerpart1 As New System.IO.StreamReader(FichierTableauCompletp7, True)
                Dim valeurhexa As String = Mid(readerpart1.ReadLine, aaa, 2)
                Dim valeurexacte As String = CStr(HexStrToInt(valeurhexa))
                Dim IntegerArray16(8) As Integer
                For g = 0 To 7 Step 1
                    Dim h As Integer = g + 48
                    Dim i As Integer = 2 ^ g
                    Dim result As Boolean = ((CLng(valeurexacte)) And i)
                    If result = True Then
                        IntegerArray16(g + 1) = 1
                        Image99.SetPixel(b2, h, System.Drawing.Color.Black)
                    Else
                        IntegerArray16(g + 1) = 0
                        Image99.SetPixel(b2, h, System.Drawing.Color.White)
                    End If
                    readerpart1.Close()
                Next
            Next
            PictureBox1.Image = Image99

        End If
        ' Page 8 fills rows 56 to 63; this block does not reassign PictureBox1.
        If System.IO.File.Exists(FichierTableauCompletp8) Then
            Dim g As Integer
            Dim b2 As Integer
            Dim aaa As Integer
            b2 = -1

            For aaa = 1 To 255 Step 2
                b2 = b2 + 1
                Dim readerpart1 As New System.IO.StreamReader(FichierTableauCompletp8, True)
                Dim valeurhexa As String = Mid(readerpart1.ReadLine, aaa, 2)
                Dim valeurexacte As String = CStr(HexStrToInt(valeurhexa))
                Dim IntegerArray16(8) As Integer
                For g = 0 To 7 Step 1
                    Dim h As Integer = g + 56
                    Dim i As Integer = 2 ^ g
                    Dim result As Boolean = ((CLng(valeurexacte)) And i)
                    If result = True Then
                        IntegerArray16(g + 1) = 1
                        Image99.SetPixel(b2, h, System.Drawing.Color.Black)
                    Else
                        IntegerArray16(g + 1) = 0
                        Image99.SetPixel(b2, h, System.Drawing.Color.White)
                    End If
                    readerpart1.Close()
                Next
            Next
        End If
        ' Threefold enlargement to 384 by 192. Display pixel (x, y) becomes the 3 by 3 block from
        ' (3x, 3y) to (3x+2, 3y+2), so pixel (10, 5) covers x 30 to 32 and y 15 to 17.
        Dim Image999 As Bitmap = New Bitmap(3 * 128, 3 * 64)
        ' Ligne runs over x from 0 to 127 and colonne over y from 0 to 63, whatever the names
        ' suggest.
        For Ligne = 0 To 127
            For colonne = 0 To 63
                Couleur = Image99.GetPixel(Ligne, colonne)
                ' Only pure white, with R, G and B all 255, stays white. Any other colour becomes
                ' black, including the zero pixels of missing pages.
                If Couleur.R = 255 And Couleur.G = 255 And Couleur.B = 255 Then
                    Image999.SetPixel(3 * Ligne, 3 * colonne, System.Drawing.Color.White)
                    Image999.SetPixel(3 * Ligne + 1, 3 * colonne, System.Drawing.Color.White)
                    Image999.SetPixel(3 * Ligne + 2, 3 * colonne, System.Drawing.Color.White)
                    Image999.SetPixel(3 * Ligne, 3 * colonne + 1, System.Drawing.Color.White)
                    Image999.SetPixel(3 * Ligne + 1, 3 * colonne + 1, System.Drawing.Color.White)
                    Image999.SetPixel(3 * Ligne + 2, 3 * colonne + 1, System.Drawing.Color.White)
                    Image999.SetPixel(3 * Ligne, 3 * colonne + 2, System.Drawing.Color.White)
                    Image999.SetPixel(3 * Ligne + 1, 3 * colonne + 2, System.Drawing.Color.White)
                    Image999.SetPixel(3 * Ligne + 2, 3 * colonne + 2, System.Drawing.Color.White)
                Else
                    Image999.SetPixel(3 * Ligne, 3 * colonne, System.Drawing.Color.Black)
                    Image999.SetPixel(3 * Ligne + 1, 3 * colonne, System.Drawing.Color.Black)
                    Image999.SetPixel(3 * Ligne + 2, 3 * colonne, System.Drawing.Color.Black)
                    Image999.SetPixel(3 * Ligne, 3 * colonne + 1, System.Drawing.Color.Black)
                    Image999.SetPixel(3 * Ligne + 1, 3 * colonne + 1, System.Drawing.Color.Black)
                    Image999.SetPixel(3 * Ligne + 2, 3 * colonne + 1, System.Drawing.Color.Black)
                    Image999.SetPixel(3 * Ligne, 3 * colonne + 2, System.Drawing.Color.Black)
                    Image999.SetPixel(3 * Ligne + 1, 3 * colonne + 2, System.Drawing.Color.Black)
                    Image999.SetPixel(3 * Ligne + 2, 3 * colonne + 2, System.Drawing.Color.Black)
                End If
            Next

        Next
        ' The enlarged image replaces the text image when CheckBox1 is checked and the main image
        ' otherwise, matching the path choice made at the start.
        If CheckBox1.Checked Then
            Textebox1.Image = Image999
        Else
            ImagePrincipale.Image = Image999
        End If
        ' This message appears on every path except the first connect timeout, including aborted
        ' and failed transfers.
        MsgBox("Traitement terminé")

        ' Unlocks the controls disabled at the start; the edit tools hidden then remain hidden.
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
        echange.Enabled = True
        ascenseur.Enabled = True
        ascensup.Enabled = True
        ascensdown.Enabled = True
    End Sub


End Class
