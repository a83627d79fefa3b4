' Stand-in for the LCD floor display on the far end of the program's serial line: a device, not
' rebuilt. It opens the serial device given as its argument (a pty that socat made raw), answers
' each command as the program's serial code expects, and returns only what it was sent. Each frame
' it handles is written to its standard output, one line each.
'   connect, disconn                  echoed
'   trame__NNw00, trame__NNr00        echoed (NN: slot)
'   trame__NNwk0 + hex + CR LF        hex kept for slot NN band k (1-8), header echoed
'   trame__NNrk0                      header + the 256 hex characters kept for that band
'   control00w00 + digits + CR LF     settings kept, header echoed
' Every reply ends with a carriage return alone. A band never written reads as blank ("0"s).
Module Afficheur

    ReadOnly bandes As New Dictionary(Of String, String)
    Dim reglages As String = ""

    Sub Main(ByVal args() As String)
        Dim ligne As New FileStream(args(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Console.WriteLine("ready " & args(0))
        Dim recu As String = ""
        Dim tampon(4095) As Byte
        Do
            Dim n As Integer = ligne.Read(tampon, 0, tampon.Length)
            recu &= Text.Encoding.ASCII.GetString(tampon, 0, n)
            recu = Repondre(recu, ligne)
        Loop
    End Sub

    ' Answers every complete frame at the front of recu and returns what is left to complete.
    Function Repondre(ByVal recu As String, ByVal ligne As FileStream) As String
        Do
            If recu.StartsWith("connect") OrElse recu.StartsWith("disconn") Then
                Envoyer(ligne, recu.Substring(0, 7), recu.Substring(0, 7))
                recu = recu.Substring(7)
            ElseIf recu.Length >= 12 AndAlso (recu.StartsWith("trame__") OrElse recu.StartsWith("control")) Then
                Dim entete As String = recu.Substring(0, 12)
                Dim cle As String = entete.Substring(7, 2) & entete(10)
                If entete(10) <> "0"c OrElse entete.StartsWith("control") Then
                    If entete(9) = "w"c Then
                        Dim fin As Integer = recu.IndexOf(vbCrLf, 12)
                        If fin < 0 Then Return recu
                        Dim donnees As String = recu.Substring(12, fin - 12)
                        If entete.StartsWith("control") Then reglages = donnees Else bandes(cle) = donnees
                        Envoyer(ligne, entete & " " & donnees, entete)
                        recu = recu.Substring(fin + 2)
                    Else
                        Dim bande As String = ""
                        bandes.TryGetValue(cle, bande)
                        Envoyer(ligne, entete, entete & Left(bande & New String("0"c, 256), 256))
                        recu = recu.Substring(12)
                    End If
                Else
                    Envoyer(ligne, entete, entete)
                    recu = recu.Substring(12)
                End If
            ElseIf recu <> "" AndAlso Not {"connect", "disconn", "trame__", "control"}.Any(Function(c) c.StartsWith(Left(recu, 7))) Then
                recu = recu.Substring(1)
            Else
                Return recu
            End If
        Loop
    End Function

    Sub Envoyer(ByVal ligne As FileStream, ByVal journal As String, ByVal reponse As String)
        Console.WriteLine(journal)
        Dim octets() As Byte = Text.Encoding.ASCII.GetBytes(reponse & vbCr)
        ligne.Write(octets, 0, octets.Length)
        ligne.Flush()
    End Sub

End Module
