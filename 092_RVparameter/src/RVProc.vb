Module RVProc
#Region "Procédure WritePrivateProfilString"
    '--------------------------------------------------------------------------------
    ' Write_Private_Profile_String (cAppName as string, cKeyName as string, cKeyValue as string, cProfName as string) as boolean
    '
    ' Écrit l'entrée 'cKeyName' dans la section 'cAppName' du fichier d'initialization
    ' 'Profname' avec la valeure 'cKeyValue'.
    '
    ' Sub importe dans un module et utilise l'api win32 :
    '
    '     - WritePrivateProfileString
    '
    ' Retour:   True  Fonction exécutée avec succès
    '           False En cas d'erreur, reason inconnue
    '
    ' Exemple: cStatus = Write_Private_Profile_String("devise", "euro", "6,5597 F", _
    '                   "myapp.ini")
    '
    ' Notes:    Le fichier est créé dans le dossier windows si le chemin d'accès n'est pas
    '           spécifié.
    '           Read_Private_Profile_String peut être utiliser  avec cette fonction pour
    '           lire dans le même fichier.
    '--------------------------------------------------------------------------------

    ' Declare les apis externes.
    Declare Function WritePrivateProfileString% Lib "Kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName$, ByVal lpKeyName$, ByVal lpString$, ByVal lplFileName$)

    Public Function Put_Private_Profile_String(ByVal cAppName As String, _
                        ByVal cKeyName As String, _
                        ByVal cKeyValue As String, _
                        ByVal cProfName As String) As Boolean

        ' The API returns nonzero on success and zero on failure.
        Dim nStatus As Long

        nStatus = WritePrivateProfileString(cAppName, cKeyName, cKeyValue, cProfName)

        If nStatus <> 0 Then
            Put_Private_Profile_String = True
        Else
            Put_Private_Profile_String = False
        End If

    End Function
#End Region

#Region "Procédure GetPrivateProfilString"
    ' --------------------------------------------------------------------------------
    ' Usage:
    '
    ' retourne la longueur du string.
    ' retourne un blank string '' avec une length de 0 si une erreur se produit.
    '
    ' Exemple:
    '   Dim temp as string, cVariable as string
    '   cVariable = "A certain String Key's Value"
    '
    '   Get_Private_Profile_String("strings", "A_Key", "", cVariable, "myapp.ini")
    '   Places 'A certain String Key's Value' dans cVariable.
    '
    '   Get_Private_Profile_String("strings", "A_Key", "THE DEFAULT VALUE", cVariable, _
    '        "myapp.ini")
    '   Pace 'THE DEFAULT VALUE' dans cVariable.
    '
    '   Get_Private_Profile_String("strings", "", "", cVariable, "myapp.ini")
    '   Places toutes les valeurs dans la section 'strings' séparées par un ",".
    '
    ' Notes:
    '   Le fichier est recherché dans le dossier windows si aucun chemin d'accès n'est
    '   spécifié.
    '   Cette fonction peut être utilisée avec Put_Private_Profile_String pour lire et
    '   écrire dans un fichier ini.
    ' --------------------------------------------------------------------------------

    ' Procédure win32
    Declare Function GetPrivateProfileString% Lib "Kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName$, ByVal lpKeyName$, ByVal lpDefault$, ByVal lpReturnedString$, ByVal nSize As Short, ByVal lpFileName$)

    Public Function Get_Private_Profile_String(ByVal cAppName As String, _
                        ByVal cKeyName As String, _
                        ByVal cKeyDefault As String, _
                        ByRef cKeyValue As String, _
                        ByVal cProfName As String) As Integer

        Dim nStatus As Integer

        ' An empty key reads the whole section into the larger 1024-character buffer. Both sizes
        ' fit in the Short parameter.
        If cKeyName = "" Then
            cKeyValue = Space$(1024 + 1)
            nStatus = GetPrivateProfileString(cAppName, "", "", cKeyValue, 1024, cProfName)
        Else
            cKeyValue = Space$(255)
            nStatus = GetPrivateProfileString(cAppName, cKeyName, cKeyDefault, cKeyValue, 255, cProfName)
        End If

        ' After trimming, one more trailing character is removed. An empty result is left
        ' untouched, so Mid is never given a negative length.
        cKeyValue = Trim$(cKeyValue)
        If Len(cKeyValue) <> 0 Then
            cKeyValue = Mid$(cKeyValue, 1, Len(cKeyValue) - 1)
        End If

        ' This is the API's count of characters copied, not the length of cKeyValue after
        ' trimming.
        Get_Private_Profile_String = nStatus

    End Function
#End Region

#Region "Calcul d'attente"
    ''' <summary>
    ''' With the factor of 1, Duree is in milliseconds. For example, 500 gives a 0.5 second wait.
    ''' The loop polls Now without yielding, so the UI stays frozen and one core stays busy until
    ''' then.
    ''' </summary>
    Public Function Attente(ByVal Duree As Integer)

        Dim HeureDepart As Date
        Dim HeureFin As Date
        Dim ConditionFin As Date
        Const MillisecondsParMinutes As Integer = 1

        HeureDepart = Now
        ConditionFin = HeureDepart.AddMilliseconds((MillisecondsParMinutes * Duree))

        Do
            HeureFin = Now
        Loop While (HeureFin < ConditionFin)

    End Function
#End Region

#Region "Fonction Hexadécimale"

    ''' <summary>
    ''' Only uppercase digits match, so "a" to "f" return -1, and so does any string longer than one
    ''' character.
    ''' </summary>
    Public Function HexCharToInt(ByVal Chaine As String) As Integer
        ' Donne l'équivalent décimal d'un chiffre hexadécimal entre 0 et F
        ' Retour : -1 si le chiffre est invalide
        Select Case Chaine
            Case "0"
                HexCharToInt = 0
            Case "1"
                HexCharToInt = 1
            Case "2"
                HexCharToInt = 2
            Case "3"
                HexCharToInt = 3
            Case "4"
                HexCharToInt = 4
            Case "5"
                HexCharToInt = 5
            Case "6"
                HexCharToInt = 6
            Case "7"
                HexCharToInt = 7
            Case "8"
                HexCharToInt = 8
            Case "9"
                HexCharToInt = 9
            Case "A"
                HexCharToInt = 10
            Case "B"
                HexCharToInt = 11
            Case "C"
                HexCharToInt = 12
            Case "D"
                HexCharToInt = 13
            Case "E"
                HexCharToInt = 14
            Case "F"
                HexCharToInt = 15
            Case Else
                HexCharToInt = -1 ' on signale à la fonction d'appel que la valeur hexa n'est pas valide
        End Select
    End Function

    ''' <summary>
    ''' Only the first two characters are read, and any after them are ignored. For example, "7F"
    ''' gives 7*16 + 15 = 127, and "7F3" also gives 127.
    ''' </summary>
    Public Function HexStrToInt(ByVal chaine As String) As Integer
        ' Donne l'équivalent décimal d'un nombre hexadécimal de 2 chiffres entre 00 et FF
        ' Retour : -1 en cas de problème
        Dim LowNibble As Integer, HighNibble As Integer
        If chaine.Length >= 2 Then

            HighNibble = HexCharToInt(Mid(chaine, 1, 1))
            If HighNibble > -1 Then

                LowNibble = HexCharToInt(Mid(chaine, 2, 1))
                If LowNibble > -1 Then
                    HexStrToInt = HighNibble * 16 + LowNibble
                Else
                    HexStrToInt = -1
                End If
            Else
                HexStrToInt = -1
            End If
        Else
            HexStrToInt = -1
        End If
    End Function

#End Region

#Region "Fonctions Conversion decimal Binaire"

    ''' <summary>
    ''' Bit cpt goes to index cpt+1, so index 1 holds the least significant bit and index 0 stays 0.
    ''' For example, 11 (1011) gives (1)=1, (2)=1, (3)=0, (4)=1. Bits above 7 are dropped.
    ''' </summary>
    Public Function IntToarrBin(ByVal Nombre As Integer)
        ' Convertit le nombre décimal en un tableau de valeurs binaires (8 positions soit un octet)
        ' Exemple :
        '           Tableau.value(4) avec la valeur 11 donnera Tableau.Value(1)=0, (2)=0, (3)=0, (4)=1, (5)=1
        '         
        Dim ValArr(8) As Integer    ' Tableau de valeurs binaires

        For cpt As Integer = 0 To 7
            ' Quel que soit la longueur de la séquence binaire il y toujours une puissance de 2 par bit à 1
            If (Nombre And CInt(2 ^ cpt)) Then
                ValArr(cpt + 1) = 1
            Else
                ValArr(cpt + 1) = 0
            End If
        Next

        IntToarrBin = ValArr

    End Function
#End Region

End Module
