' Edits and sends the settings of a serial LCD display. Load fills the text boxes and the reverse
' box from the "communication" section of RVConfigurator.ini, in the folder shown in Label1, and
' ticks the COM radio named by portrecup. OK writes every field back to that file, then checks
' each value and pads it to three digits. It then runs a two-step exchange over
' Menu_General.MSComm1: it sends "connect" and waits for that echo ending in a carriage return,
' then sends a "control00w00" frame and waits for "control00w00" plus a carriage return. OK and
' Cancel also refresh the image previews and buttons of the Menu_General instance held here;
' Cancel always hides this form for that menu, OK only after the device confirms.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.IO
''' <summary>
''' Label1 holds the working folder, which is the base of every ini and image path here. portrecup
''' holds the last chosen port name, which Load uses to tick the matching radio and which OK and
''' OKCOM update.
''' </summary>
Public Class paramètres

    ''' <summary>
    ''' Port number 1 to 4, taken from the checked COM radio by OK, OKCOM or OK's catch block. When
    ''' no radio is checked it keeps its last value, 0 before any choice, and that value is what OK
    ''' copies into MSComm1.CommPort.
    ''' </summary>
    Public PortSelectionné As Byte
    ''' <summary>
    ''' A Menu_General instance created together with this form. Every menu change made here goes
    ''' through this reference: buttons, previews, port label, visibility and the MSComm1 serial
    ''' port.
    ''' </summary>
    Private Menu_General As New Menu_General

    ''' <summary>
    ''' Steps in order: refresh the menu's previews and buttons, save the port and all typed
    ''' settings to the ini, check and pad each value, then run the connect/control exchange with
    ''' the display. Each failure path leaves the form open so the user can retry.
    ''' </summary>
    Private Sub OKPORT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKPORT.Click
        ' gu is the working folder; each ini read and write and each image path below is built
        ' from it.
        Dim gu As String = Label1.Text
        Dim chemin_image_prise As String
        Dim chemin_image_prise_plus As String
        ' When the folder equals this fixed literal, the image-type lookup is skipped and
        ' chemin_image_prise stays Nothing. File.Exists(Nothing) returns False, so the sample
        ' 0.bmp is then loaded into both previews.
        If gu = "C:\Program Files\MELBENOR\RVConfigurator\" Then
        Else
            '---------------------------------------------------recuperation du type d'image-----------------------
            Dim imagetype As String
            Dim imgty As String
            ' The section name comes from the scroll value: Str(3) gives " 3" and Trim makes it
            ' "3", so the section is "Image3". A missing key falls back to "T", which leads to the
            ' text branch.
            RVProc.Get_Private_Profile_String("Image" & Trim(Str(Menu_General.ascenseur.Value)), "ImageType", "T", imagetype, gu & "\" & "RVConfigurator.ini")
            imgty = Mid(imagetype, 1, 1) & "-" & Str(Len(imagetype))
            ' Only "B", after trimming, selects bitmap naming. Any other value, including the "T"
            ' default, uses the Texte naming and ticks CheckBox1.
            If Trim(imagetype) = "B" Then
                Menu_General.chemindossier.Text = gu
                Menu_General.CheckBox1.Checked = False
                ' Example: scroll value 3 and 3.bmp present gives "<folder>\3.bmp". If 3.bmp is
                ' absent, both paths point at 0.bmp, which the existence test below then finds.
                If System.IO.File.Exists(gu & "\" & Menu_General.ascenseur.Value & ".bmp") Then
                    chemin_image_prise = gu & "\" & Menu_General.ascenseur.Value & ".bmp"
                    chemin_image_prise_plus = gu & "\" & Menu_General.ascenseur.Value & "+.bmp"
                Else
                    chemin_image_prise = gu & "\" & "0.bmp"
                    chemin_image_prise_plus = gu & "\" & "0.bmp"
                End If
            Else
                Menu_General.chemindossier.Text = gu
                Menu_General.CheckBox1.Checked = True
                ' Text images are named Texte<n>.bmp with no existence check here; whether the
                ' file exists only matters at the File.Exists test below.
                chemin_image_prise = gu & "\" & "Texte" & Menu_General.ascenseur.Value & ".bmp"
                chemin_image_prise_plus = gu & "\" & "Texte" & Menu_General.ascenseur.Value & "+.bmp"
            End If
        End If
        ' Sample image path, loaded into both previews whenever the chosen picture is not found.
        Dim chemin_image_exemple As String = gu + "\" + "0.bmp"
        ' Turns the menu's navigation, transfer and edit buttons back on, whatever the device
        ' exchange below later does.
        With Menu_General
            .ascensdown.Enabled = True
            .ascensup.Enabled = True
            .ascenseur.Enabled = True
            .newbuton.Enabled = True
            .editbuton.Enabled = True
            .downloadbuton.Enabled = True
            .downloadbutontot.Enabled = True
            .uploadbuton.Enabled = True
            .uploadbutontot.Enabled = True
            .importimage.Enabled = True
            .settingsbuton.Enabled = True
            .policebutton.Enabled = True
            .tablebutton.Enabled = True


            ' If the chosen picture exists, the previews are just set to Nothing and no image is
            ' loaded here.
            If System.IO.File.Exists(chemin_image_prise) Then
                .chemindossier.Text = gu
                .ImagePrincipale.Image = Nothing
                .PictureBox1.Image = Nothing

            Else
                .chemindossier.Text = gu
                ' Current images are disposed before replacement so their GDI+ resources are
                ' released; the boxes are set to Nothing before the new images are assigned.
                If .ImagePrincipale.Image IsNot Nothing Then .ImagePrincipale.Image.Dispose()
                If .PictureBox1.Image IsNot Nothing Then .PictureBox1.Image.Dispose()
                .ImagePrincipale.Image = Nothing
                .PictureBox1.Image = Nothing
                ' Each preview gets its own copy through ChargerImage. 0.bmp is not held open by
                ' the previews, and disposing one box's image does not affect the other.
                .ImagePrincipale.Image = ChargerImage(chemin_image_exemple)
                .PictureBox1.Image = ChargerImage(chemin_image_exemple)
                .Etage.Text = "Image 01"
            End If

        End With
        ' The first checked radio wins. With none checked, PortSelectionné, both port labels and
        ' the ini "port" key keep their previous values.
        If Com1.Checked = True Then
            PortSelectionné = 1
            Menu_General.port.Text = "COM1"
            portrecup.Text = "COM1"
            RVProc.Put_Private_Profile_String("communication", "port", "COM1", gu + "\" + "RVConfigurator.ini")
        ElseIf Com2.Checked = True Then
            PortSelectionné = 2
            Menu_General.port.Text = "COM2"
            portrecup.Text = "COM2"
            RVProc.Put_Private_Profile_String("communication", "port", "COM2", gu + "\" + "RVConfigurator.ini")
        ElseIf Com3.Checked = True Then
            PortSelectionné = 3
            Menu_General.port.Text = "COM3"
            portrecup.Text = "COM3"
            RVProc.Put_Private_Profile_String("communication", "port", "COM3", gu + "\" + "RVConfigurator.ini")
        ElseIf Com4.Checked = True Then
            PortSelectionné = 4
            Menu_General.port.Text = "COM4"
            portrecup.Text = "COM4"
            RVProc.Put_Private_Profile_String("communication", "port", "COM4", gu + "\" + "RVConfigurator.ini")
        End If

        ' Typed values are saved exactly as entered, before any check, so out-of-range text lands
        ' in the ini even though the display receives the minimum in its place. The key is spelled
        ' "blacklight" and Load reads that same spelling, so renaming only one side loses the
        ' saved value.
        RVProc.Put_Private_Profile_String("communication", "contraste", Me.contraste.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "blacklight", Me.backlight.Text, gu + "\" + "RVConfigurator.ini")
        ' Reverse is stored as "000" or "001"; Load treats only "000" as unticked.
        If Me.checkreverse.Checked = False Then
            RVProc.Put_Private_Profile_String("communication", "reverse", "000", gu + "\" + "RVConfigurator.ini")
        Else
            RVProc.Put_Private_Profile_String("communication", "reverse", "001", gu + "\" + "RVConfigurator.ini")
        End If
        RVProc.Put_Private_Profile_String("communication", "tempoenc", Me.tempoenc.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "tempoalt", Me.tempoalt.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "tempopass", Me.tempopass.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "tempoaffpass", Me.tempoaffpass.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "tempovitdef", Me.tempovitdef.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option1", Me.opt1.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option2", Me.opt2.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option3", Me.opt3.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option4", Me.opt4.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option5", Me.opt5.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option6", Me.opt6.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option7", Me.opt7.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option8", Me.opt8.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option9", Me.opt9.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option10", Me.opt10.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option11", Me.opt11.Text, gu + "\" + "RVConfigurator.ini")
        RVProc.Put_Private_Profile_String("communication", "option12", Me.opt12.Text, gu + "\" + "RVConfigurator.ini")
        '-----------------------envois des parametres en vérifiant leur coherence------------------------
        Me.OKPORT.Enabled = False
        ' gc, gb, i, addresse1, char1 and gd only collect bytes drained from the receive buffer on
        ' the various exit paths; nothing reads them afterwards.
        Dim gc As String
        Dim gb As String
        Dim i As String
        Dim reverse As String
        Dim addresse1 As String
        Dim char1 As String
        Dim gd As String
        '------------------------------------------------------------------------------------
        Dim CONTR As String
        Dim blacklight As String
        ' Empty or non-numeric text counts as out of range, so that field's minimum is sent.
        If IsNumeric(contraste.Text) AndAlso (CDbl(contraste.Text) > 23 And CDbl(contraste.Text) < 49) Then
            ' Every whole number from 24 to 48 has two digits, so "34" becomes "034".
            If contraste.Text.Length = 2 Then
                CONTR = "0" & contraste.Text
            Else
                CONTR = "00" & contraste.Text
            End If
        Else
            ' Fallback is the lowest accepted contrast; the message box blocks until dismissed,
            ' and sending then goes ahead with "024".
            CONTR = "024"
            MsgBox("Veuillez corriger le contraste SVP (24-48, en attendant la Valeur Minimale est envoyée")
        End If
        ' Backlight from 1 to 255 is left-padded with zeros: "5" becomes "005", "42" becomes
        ' "042", and "150" stays as is.
        If IsNumeric(backlight.Text) AndAlso (CDbl(backlight.Text) > 0 And CDbl(backlight.Text) < 256) Then
            If backlight.Text.Length = 3 Then
                blacklight = backlight.Text
            ElseIf backlight.Text.Length = 2 Then
                blacklight = "0" & backlight.Text
            ElseIf backlight.Text.Length = 1 Then
                blacklight = "00" & backlight.Text
            End If
        Else
            blacklight = "001"
            MsgBox("Veuillez corriger le backlight SVP (1-255), en attendant la Valeur Minimale est envoyée")
        End If
        ' Sent as "001" or "000", the same codes written to the ini.
        If checkreverse.Checked = True Then
            reverse = "001"
        Else
            reverse = "000"
        End If
        '-----------------TEMPOS ENCLENCHEMENT PUB; ALTERNANCE N°ETAGE/PUB---------------------------------------------
        Dim TENC As String
        Dim TALT As String
        ' Accepted from 1 to 999; "7" becomes "007". Out-of-range or non-numeric text sends "001".
        If IsNumeric(tempoenc.Text) AndAlso (CDbl(tempoenc.Text) > 0 And CDbl(tempoenc.Text) < 1000) Then
            If tempoenc.Text.Length = 3 Then
                TENC = tempoenc.Text
            ElseIf tempoenc.Text.Length = 2 Then
                TENC = "0" & tempoenc.Text
            ElseIf tempoenc.Text.Length = 1 Then
                TENC = "00" & tempoenc.Text
            End If
        Else
            TENC = "001"
            MsgBox("Veuillez corriger la tempo enclenchement publicite (1-999), en attendant la Valeur Minimale est envoyée")
        End If
        ' Same rule and padding as tempoenc: 1 to 999, "12" becomes "012", otherwise "001".
        If IsNumeric(tempoalt.Text) AndAlso (CDbl(tempoalt.Text) > 0 And CDbl(tempoalt.Text) < 1000) Then
            If tempoalt.Text.Length = 3 Then
                TALT = tempoalt.Text
            ElseIf tempoalt.Text.Length = 2 Then
                TALT = "0" & tempoalt.Text
            ElseIf tempoalt.Text.Length = 1 Then
                TALT = "00" & tempoalt.Text
            End If
        Else
            TALT = "001"
            MsgBox("Veuillez corriger la tempo alternance n°etage / publicité SVP (1-999), en attendant la Valeur Minimale est envoyée")
        End If
        '------------------TEMPO PASSAGES ETAGE-----------------------------------------------
        Dim TPASSETAGE As String
        Dim TPASSAFFETAGE As String
        ' This one has a lower bound of 10, so the fallback is "010". "25", the Load default, is
        ' sent as "025".
        If IsNumeric(tempopass.Text) AndAlso (CDbl(tempopass.Text) > 9 And CDbl(tempopass.Text) < 256) Then
            If tempopass.Text.Length = 3 Then
                TPASSETAGE = tempopass.Text
            ElseIf tempopass.Text.Length = 2 Then
                TPASSETAGE = "0" & tempopass.Text
            ElseIf tempopass.Text.Length = 1 Then
                TPASSETAGE = "00" & tempopass.Text
            End If
        Else
            TPASSETAGE = "010"
            MsgBox("Veuillez corriger la tempo Passage à l'étage SVP (10-255), en attendant la Valeur Minimale est envoyée")
        End If
        ' Accepted from 1 to 20; "8" becomes "008", and "10", the Load default, becomes "010".
        If IsNumeric(tempoaffpass.Text) AndAlso (CDbl(tempoaffpass.Text) > 0 And CDbl(tempoaffpass.Text) < 21) Then
            If tempoaffpass.Text.Length = 3 Then
                TPASSAFFETAGE = tempoaffpass.Text
            ElseIf tempoaffpass.Text.Length = 2 Then
                TPASSAFFETAGE = "0" & tempoaffpass.Text
            ElseIf tempoaffpass.Text.Length = 1 Then
                TPASSAFFETAGE = "00" & tempoaffpass.Text
            End If
        Else
            TPASSAFFETAGE = "001"
            MsgBox("Veuillez corriger la tempo Affichage Passage à l'étage SVP (1-20), en attendant la Valeur Minimale est envoyée")
        End If
        '----------------------TEMPOS DEFIL FLECHE
        Dim VITDEF As String
        ' Accepted from 1 to 255; "5", the Load default, is sent as "005".
        If IsNumeric(tempovitdef.Text) AndAlso (CDbl(tempovitdef.Text) > 0 And CDbl(tempovitdef.Text) < 256) Then
            If tempovitdef.Text.Length = 3 Then
                VITDEF = tempovitdef.Text
            ElseIf tempovitdef.Text.Length = 2 Then
                VITDEF = "0" & tempovitdef.Text
            ElseIf tempovitdef.Text.Length = 1 Then
                VITDEF = "00" & tempovitdef.Text
            End If
        Else
            VITDEF = "001"
            MsgBox("Veuillez corriger la tempo Vitesse de défilement flèche SVP (1-255), en attendant la Valeur Minimale est envoyée")
        End If
        '-------------------------option
        Dim VALOPT1 As String
        Dim VALOPT2 As String
        Dim VALOPT3 As String
        Dim VALOPT4 As String
        Dim VALOPT5 As String
        Dim VALOPT6 As String
        Dim VALOPT7 As String
        Dim VALOPT8 As String
        Dim VALOPT9 As String
        Dim VALOPT10 As String
        Dim VALOPT11 As String
        Dim VALOPT12 As String
        ' Options accept 0, so the fallback "000" is also the lowest valid value. An empty box,
        ' which is what Load shows when the key is missing, is not numeric and is sent as "000"
        ' after a message.
        If IsNumeric(opt1.Text) AndAlso (CDbl(opt1.Text) >= 0 And CDbl(opt1.Text) < 256) Then
            If opt1.Text.Length = 3 Then
                VALOPT1 = opt1.Text
            ElseIf opt1.Text.Length = 2 Then
                VALOPT1 = "0" & opt1.Text
            ElseIf opt1.Text.Length = 1 Then
                VALOPT1 = "00" & opt1.Text
            End If
        Else
            VALOPT1 = "000"
            MsgBox("Veuillez corriger l'option 1 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        ' Options 2 to 12 follow the same 0 to 255 rule, padding and "000" fallback as option 1,
        ' each with its own message naming the option.
        If IsNumeric(opt2.Text) AndAlso (CDbl(opt2.Text) >= 0 And CDbl(opt2.Text) < 256) Then
            If opt2.Text.Length = 3 Then
                VALOPT2 = opt2.Text
            ElseIf opt2.Text.Length = 2 Then
                VALOPT2 = "0" & opt2.Text
            ElseIf opt2.Text.Length = 1 Then
                VALOPT2 = "00" & opt2.Text
            End If
        Else
            VALOPT2 = "000"
            MsgBox("Veuillez corriger l'option 2 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        If IsNumeric(opt3.Text) AndAlso (CDbl(opt3.Text) >= 0 And CDbl(opt3.Text) < 256) Then
            If opt3.Text.Length = 3 Then
                VALOPT3 = opt3.Text
            ElseIf opt3.Text.Length = 2 Then
                VALOPT3 = "0" & opt3.Text
            ElseIf opt3.Text.Length = 1 Then
                VALOPT3 = "00" & opt3.Text
            End If
        Else
            VALOPT3 = "000"
            MsgBox("Veuillez corriger l'option 3 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        If IsNumeric(opt4.Text) AndAlso (CDbl(opt4.Text) >= 0 And CDbl(opt4.Text) < 256) Then
            If opt4.Text.Length = 3 Then
                VALOPT4 = opt4.Text
            ElseIf opt4.Text.Length = 2 Then
                VALOPT4 = "0" & opt4.Text
            ElseIf opt4.Text.Length = 1 Then
                VALOPT4 = "00" & opt4.Text
            End If
        Else
            VALOPT4 = "000"
            MsgBox("Veuillez corriger l'option 4 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        If IsNumeric(opt5.Text) AndAlso (CDbl(opt5.Text) >= 0 And CDbl(opt5.Text) < 256) Then
            If opt5.Text.Length = 3 Then
                VALOPT5 = opt5.Text
            ElseIf opt5.Text.Length = 2 Then
                VALOPT5 = "0" & opt5.Text
            ElseIf opt5.Text.Length = 1 Then
                VALOPT5 = "00" & opt5.Text
            End If
        Else
            VALOPT5 = "000"
            MsgBox("Veuillez corriger l'option 5 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        If IsNumeric(opt6.Text) AndAlso (CDbl(opt6.Text) >= 0 And CDbl(opt6.Text) < 256) Then
            If opt6.Text.Length = 3 Then
                VALOPT6 = opt6.Text
            ElseIf opt6.Text.Length = 2 Then
                VALOPT6 = "0" & opt6.Text
            ElseIf opt6.Text.Length = 1 Then
                VALOPT6 = "00" & opt6.Text
            End If
        Else
            VALOPT6 = "000"
            MsgBox("Veuillez corriger l'option 6 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        If IsNumeric(opt7.Text) AndAlso (CDbl(opt7.Text) >= 0 And CDbl(opt7.Text) < 256) Then
            If opt7.Text.Length = 3 Then
                VALOPT7 = opt7.Text
            ElseIf opt7.Text.Length = 2 Then
                VALOPT7 = "0" & opt7.Text
            ElseIf opt7.Text.Length = 1 Then
                VALOPT7 = "00" & opt7.Text
            End If
        Else
            VALOPT7 = "000"
            MsgBox("Veuillez corriger l'option 7 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        If IsNumeric(opt8.Text) AndAlso (CDbl(opt8.Text) >= 0 And CDbl(opt8.Text) < 256) Then
            If opt8.Text.Length = 3 Then
                VALOPT8 = opt8.Text
            ElseIf opt8.Text.Length = 2 Then
                VALOPT8 = "0" & opt8.Text
            ElseIf opt8.Text.Length = 1 Then
                VALOPT8 = "00" & opt8.Text
            End If
        Else
            VALOPT8 = "000"
            MsgBox("Veuillez corriger l'option 8 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        If IsNumeric(opt9.Text) AndAlso (CDbl(opt9.Text) >= 0 And CDbl(opt9.Text) < 256) Then
            If opt9.Text.Length = 3 Then
                VALOPT9 = opt9.Text
            ElseIf opt9.Text.Length = 2 Then
                VALOPT9 = "0" & opt9.Text
            ElseIf opt9.Text.Length = 1 Then
                VALOPT9 = "00" & opt9.Text
            End If
        Else
            VALOPT9 = "000"
            MsgBox("Veuillez corriger l'option 9 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        If IsNumeric(opt10.Text) AndAlso (CDbl(opt10.Text) >= 0 And CDbl(opt10.Text) < 256) Then
            If opt10.Text.Length = 3 Then
                VALOPT10 = opt10.Text
            ElseIf opt10.Text.Length = 2 Then
                VALOPT10 = "0" & opt10.Text
            ElseIf opt10.Text.Length = 1 Then
                VALOPT10 = "00" & opt10.Text
            End If
        Else
            VALOPT10 = "000"
            MsgBox("Veuillez corriger l'option 10 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        If IsNumeric(opt11.Text) AndAlso (CDbl(opt11.Text) >= 0 And CDbl(opt11.Text) < 256) Then
            If opt11.Text.Length = 3 Then
                VALOPT11 = opt11.Text
            ElseIf opt11.Text.Length = 2 Then
                VALOPT11 = "0" & opt11.Text
            ElseIf opt11.Text.Length = 1 Then
                VALOPT11 = "00" & opt11.Text
            End If
        Else
            VALOPT11 = "000"
            MsgBox("Veuillez corriger l'option 11 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        If IsNumeric(opt12.Text) AndAlso (CDbl(opt12.Text) >= 0 And CDbl(opt12.Text) < 256) Then
            If opt12.Text.Length = 3 Then
                VALOPT12 = opt12.Text
            ElseIf opt12.Text.Length = 2 Then
                VALOPT12 = "0" & opt12.Text
            ElseIf opt12.Text.Length = 1 Then
                VALOPT12 = "00" & opt12.Text
            End If
        Else
            VALOPT12 = "000"
            MsgBox("Veuillez corriger l'option 12 SVP (0-255), en attendant la Valeur Minimale est envoyée")
        End If
        '-----------------------------------------------------------------------------------------------------------------
        Menu_General.MSComm1.CommPort = PortSelectionné
        ' 38400 baud, no parity, 8 data bits, 1 stop bit, in the MSComm settings-string format.
        Menu_General.MSComm1.Settings = "38400,N,8,1"
        ' Any exception from opening the port or from the exchange jumps to the catch block, which
        ' saves the settings again and asks the user to check the port.
        Try
            Menu_General.MSComm1.PortOpen = True
            '-------------------envoi de la commande connect-------------------------------------------
            Menu_General.MSComm1.Output = "connect"
            ' Declared as Object and started at "", so each + below concatenates the text returned
            ' by MSComm1.Input onto what has already arrived.
            Dim chainecon As Object = ""
            Dim timer_cur As Object
            Dim dateDebut As Object
            timer_cur = 0
            dateDebut = Now()
            ' Polls the receive buffer until a carriage return appears or more than 10 whole
            ' seconds have passed. DoEvents keeps the window responsive while waiting.
            Do
                Application.DoEvents()
                ' Seconds elapsed since dateDebut, counted by DateDiff; the wait stops once this
                ' exceeds 10.
                timer_cur = DateDiff(DateInterval.Second, dateDebut, Now)
                chainecon = chainecon + Menu_General.MSComm1.Input
            Loop Until InStr(chainecon, Chr(13)) Or ((timer_cur > 10))

            '-------------------------------------------------------------------------------------------
            If timer_cur > 10 Then
                MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                ' MSComm1.Input returns the buffered characters and empties the buffer, so this
                ' loop drains it before the port is closed.
                While (Menu_General.MSComm1.InBufferCount <> 0)
                    addresse1 = addresse1 + Menu_General.MSComm1.Input 'Input "recoit" dans le buffer, ce qu'il y a dans le buffer, mets dans la "pile", chaine de caractère
                End While
                Menu_General.MSComm1.PortOpen = False
                Me.OKPORT.Enabled = True
                Exit Sub
            ElseIf chainecon = "connect" + Chr(13) Then
                '---------------------------------------------- Construction de la chaine à envoyer
                Dim chaine As String
                ' Frame layout: "control00w00" followed by 20 three-character fields, 72
                ' characters in all. Fields run in this order: contrast, backlight, reverse, the
                ' five tempos, then options 1 to 12. With the Load defaults it starts
                ' "control00w00034150000002002025010005".
                chaine = "control" + "00w00" + CONTR + blacklight + reverse + TENC + TALT + TPASSETAGE + TPASSAFFETAGE + VITDEF + VALOPT1 + VALOPT2 + VALOPT3 + VALOPT4 + VALOPT5 + VALOPT6 + VALOPT7 + VALOPT8 + VALOPT9 + VALOPT10 + VALOPT11 + VALOPT12
                '------------------------------------------------
                Call RVProc.Attente(100)
                ' The frame and the CR LF terminator are written as two separate outputs.
                Menu_General.MSComm1.Output = chaine
                Menu_General.MSComm1.Output = Chr(13) + Chr(10)
                ' Second wait: the timer and start time are reset so the 10-second limit counts
                ' from after the frame was sent.
                Dim chaine1 As Object = ""
                timer_cur = 0
                dateDebut = Now()
                Do
                    Application.DoEvents()
                    timer_cur = DateDiff(DateInterval.Second, dateDebut, Now)
                    chaine1 = chaine1 + Menu_General.MSComm1.Input
                Loop Until InStr(chaine1, Chr(13)) Or ((timer_cur > 10))

                ' Like the connect timeout, this branch closes the port and leaves the method.
                If timer_cur > 10 Then
                    MsgBox("problème de timeout : vérifiez que l'afficheur LCD est bien branché")
                    While (Menu_General.MSComm1.InBufferCount <> 0)
                        i = i + Menu_General.MSComm1.Input 'Input "recoit" dans le buffer, ce qu'il y a dans le buffer, mets dans la "pile", chaine de caractère
                    End While
                    Menu_General.MSComm1.PortOpen = False
                    Me.OKPORT.Enabled = True
                    Exit Sub
                End If
                ' Success requires the exact echo "control00w00" plus a carriage return. Any extra
                ' or different characters before the carriage return are reported as a save
                ' failure.
                If chaine1 = "control" + "00w00" + Chr(13) Then
                    Call RVProc.Attente(100)
                    MsgBox("Paramètres enregistrés dans l'afficheur LCD")
                    While (Menu_General.MSComm1.InBufferCount <> 0)
                        gc = gc + Menu_General.MSComm1.Input 'Input "recoit" dans le buffer, ce qu'il y a dans le buffer, mets dans la "pile", chaine de caractère
                    End While
                    Menu_General.MSComm1.PortOpen = False
                    Me.OKPORT.Enabled = True
                    ' Only this path hides the settings form and shows the menu; both failure
                    ' paths leave the form open with OK enabled.
                    Me.Visible = False
                    Menu_General.Visible = True
                    Menu_General.Etage.Text = "Image 01"
                Else
                    ' The port is closed after draining, and OK is turned back on so the user can
                    ' correct the values and retry.
                    MsgBox("Problème d'enregistrement des paramètres")
                    While (Menu_General.MSComm1.InBufferCount <> 0)
                        gb = gb + Menu_General.MSComm1.Input 'Input "recoit" dans le buffer, ce qu'il y a dans le buffer, mets dans la "pile", chaine de caractère
                    End While
                    Menu_General.MSComm1.PortOpen = False
                    Me.OKPORT.Enabled = True
                End If
            Else
                ' Reached when a carriage return arrived within 10 seconds but the reply was not
                ' exactly "connect" plus a carriage return.
                MsgBox("Problème de déconnexion")
                While (Menu_General.MSComm1.InBufferCount <> 0)
                    char1 = char1 + Menu_General.MSComm1.Input
                End While
                Menu_General.MSComm1.PortOpen = False
                Me.OKPORT.Enabled = True

            End If

        Catch exp As Exception
            ' Repeats the port choice and all ini writes made before the exchange, with the same
            ' keys and the same raw text.
            If Com1.Checked = True Then
                PortSelectionné = 1
                Menu_General.port.Text = "COM1"
                portrecup.Text = "COM1"
                RVProc.Put_Private_Profile_String("communication", "port", "COM1", gu + "\" + "RVConfigurator.ini")
            ElseIf Com2.Checked = True Then
                PortSelectionné = 2
                Menu_General.port.Text = "COM2"
                portrecup.Text = "COM2"
                RVProc.Put_Private_Profile_String("communication", "port", "COM2", gu + "\" + "RVConfigurator.ini")
            ElseIf Com3.Checked = True Then
                PortSelectionné = 3
                Menu_General.port.Text = "COM3"
                portrecup.Text = "COM3"
                RVProc.Put_Private_Profile_String("communication", "port", "COM3", gu + "\" + "RVConfigurator.ini")
            ElseIf Com4.Checked = True Then
                PortSelectionné = 4
                Menu_General.port.Text = "COM4"
                portrecup.Text = "COM4"
                RVProc.Put_Private_Profile_String("communication", "port", "COM4", gu + "\" + "RVConfigurator.ini")
            End If
            RVProc.Put_Private_Profile_String("communication", "contraste", Me.contraste.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "blacklight", Me.backlight.Text, gu + "\" + "RVConfigurator.ini")
            If Me.checkreverse.Checked = False Then
                RVProc.Put_Private_Profile_String("communication", "reverse", "000", gu + "\" + "RVConfigurator.ini")
            Else
                RVProc.Put_Private_Profile_String("communication", "reverse", "001", gu + "\" + "RVConfigurator.ini")
            End If
            RVProc.Put_Private_Profile_String("communication", "tempoenc", Me.tempoenc.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "tempoalt", Me.tempoalt.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "tempopass", Me.tempopass.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "tempoaffpass", Me.tempoaffpass.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "tempovitdef", Me.tempovitdef.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option1", Me.opt1.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option2", Me.opt2.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option3", Me.opt3.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option4", Me.opt4.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option5", Me.opt5.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option6", Me.opt6.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option7", Me.opt7.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option8", Me.opt8.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option9", Me.opt9.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option10", Me.opt10.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option11", Me.opt11.Text, gu + "\" + "RVConfigurator.ini")
            RVProc.Put_Private_Profile_String("communication", "option12", Me.opt12.Text, gu + "\" + "RVConfigurator.ini")
            ' Draining is guarded by PortOpen because the exception may have come from opening the
            ' port itself.
            If Menu_General.MSComm1.PortOpen Then
                While (Menu_General.MSComm1.InBufferCount <> 0)
                    gd = gd + Menu_General.MSComm1.Input
                End While
            End If
            ' Shown for any exception, whatever its cause.
            MsgBox("Veuillez vérifier que le port sélectionné est disponible")
        End Try



    End Sub


    ''' <summary>
    ''' Does the same menu refresh as OK, then hides this form and shows the menu. It also re-saves
    ''' the port stored in the ini, without writing any typed settings or contacting the display.
    ''' </summary>
    Private Sub CANCELPORT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CANCELPORT.Click
        Dim gu As String = Label1.Text
        Dim chemin_image_prise As String
        Dim chemin_image_prise_plus As String
        ' Same fixed-folder rule as in OK: for this literal, chemin_image_prise stays Nothing and
        ' the sample image is loaded.
        If gu = "C:\Program Files\MELBENOR\RVConfigurator\" Then
        Else
            '---------------------------------------------------recuperation du type d'image-----------------------
            Dim imagetype As String
            Dim imgty As String
            ' Same "Image<n>" lookup and "T" default as in OK, giving the same bitmap or Texte
            ' naming.
            RVProc.Get_Private_Profile_String("Image" & Trim(Str(Menu_General.ascenseur.Value)), "ImageType", "T", imagetype, gu & "\" & "RVConfigurator.ini")
            imgty = Mid(imagetype, 1, 1) & "-" & Str(Len(imagetype))
            If Trim(imagetype) = "B" Then
                Menu_General.chemindossier.Text = gu
                Menu_General.CheckBox1.Checked = False
                If System.IO.File.Exists(gu & "\" & Menu_General.ascenseur.Value & ".bmp") Then
                    chemin_image_prise = gu & "\" & Menu_General.ascenseur.Value & ".bmp"
                    chemin_image_prise_plus = gu & "\" & Menu_General.ascenseur.Value & "+.bmp"
                Else
                    chemin_image_prise = gu & "\" & "0.bmp"
                    chemin_image_prise_plus = gu & "\" & "0.bmp"
                End If
            Else
                Menu_General.chemindossier.Text = gu
                Menu_General.CheckBox1.Checked = True
                chemin_image_prise = gu & "\" & "Texte" & Menu_General.ascenseur.Value & ".bmp"
                chemin_image_prise_plus = gu & "\" & "Texte" & Menu_General.ascenseur.Value & "+.bmp"
            End If
        End If

        '------------------------------------------------------------------------------------
        Dim chemin_image_exemple As String = gu + "\" + "0.bmp"
        With Menu_General
            .ascensdown.Enabled = True
            .ascensup.Enabled = True
            .ascenseur.Enabled = True
            .newbuton.Enabled = True
            .editbuton.Enabled = True
            .downloadbuton.Enabled = True
            .downloadbutontot.Enabled = True
            .uploadbuton.Enabled = True
            .uploadbutontot.Enabled = True
            .importimage.Enabled = True
            .settingsbuton.Enabled = True
            .policebutton.Enabled = True
            .tablebutton.Enabled = True


            ' When the chosen picture exists, the previews are cleared and the floor label is
            ' reset.
            If System.IO.File.Exists(chemin_image_prise) Then

                .ImagePrincipale.Image = Nothing
                .PictureBox1.Image = Nothing
                .Etage.Text = "Image 01"

            Else

                .ImagePrincipale.Image = Nothing
                .PictureBox1.Image = Nothing
                ' Here the previews are loaded straight from Image.FromFile, so each image keeps
                ' 0.bmp open for as long as it lives.
                .ImagePrincipale.Image = System.Drawing.Image.FromFile(chemin_image_exemple)
                .PictureBox1.Image = System.Drawing.Image.FromFile(chemin_image_exemple)

                .Etage.Text = "Image 01"
            End If

        End With
        ' Cancel always returns to the menu, whatever the images or port state.
        Me.Visible = False
        Menu_General.Visible = True
        Menu_General.Etage.Text = "Image 01"
        ' Reads the saved port into the menu's port label, defaulting to "COM1", from the ini in
        ' chemindossier's folder. That folder equals gu when one of the branches above set
        ' chemindossier.
        RVProc.Get_Private_Profile_String("communication", "port", "COM1", Menu_General.port.Text, Menu_General.chemindossier.Text + "\" + "RVConfigurator.ini")
        ' Writes the same port name back into gu's ini; any value other than COM1 to COM4 leaves
        ' the key untouched.
        If Menu_General.port.Text = "COM1" Then
            RVProc.Put_Private_Profile_String("communication", "port", "COM1", gu + "\" + "RVConfigurator.ini")
        ElseIf Menu_General.port.Text = "COM2" Then
            RVProc.Put_Private_Profile_String("communication", "port", "COM2", gu + "\" + "RVConfigurator.ini")
        ElseIf Menu_General.port.Text = "COM3" Then
            RVProc.Put_Private_Profile_String("communication", "port", "COM3", gu + "\" + "RVConfigurator.ini")
        ElseIf Menu_General.port.Text = "COM4" Then
            RVProc.Put_Private_Profile_String("communication", "port", "COM4", gu + "\" + "RVConfigurator.ini")
        End If
    End Sub

    ''' <summary>
    ''' Runs when the form first loads. portrecup and Label1 must already hold the port name and
    ''' folder, since both are read here to tick a radio and build the ini path.
    ''' </summary>
    Private Sub paramètres_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------
        '---------------------------------------------------------------------cherche quelle case cocher
        If portrecup.Text = "COM1" Then
            Me.Com1.Checked = True
        ElseIf portrecup.Text = "COM2" Then
            Me.Com2.Checked = True
        ElseIf portrecup.Text = "COM3" Then
            Me.Com3.Checked = True
        ElseIf portrecup.Text = "COM4" Then
            Me.Com4.Checked = True
        End If

        '---------------récup des valeurs contraste, blacklight, tempos,  etc
        RVProc.Get_Private_Profile_String("communication", "contraste", "34", contraste.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "blacklight", "150", backlight.Text, Label1.Text + "\" + "RVConfigurator.ini")
        Dim sensreverse As String
        RVProc.Get_Private_Profile_String("communication", "reverse", "000", sensreverse, Label1.Text + "\" + "RVConfigurator.ini")
        ' Only the exact string "000" leaves reverse unticked; any other stored text ticks it.
        If sensreverse = "000" Then
            Me.checkreverse.Checked = False
        Else
            Me.checkreverse.Checked = True
        End If
        RVProc.Get_Private_Profile_String("communication", "tempoenc", "002", tempoenc.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "tempoalt", "002", tempoalt.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "tempopass", "025", tempopass.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "tempoaffpass", "010", tempoaffpass.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "tempovitdef", "005", tempovitdef.Text, Label1.Text + "\" + "RVConfigurator.ini")
        ' Option keys fall back to an empty string, unlike the other keys. An empty option box
        ' is sent as "000" when OKPORT is pressed.
        RVProc.Get_Private_Profile_String("communication", "option1", "", opt1.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option2", "", opt2.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option3", "", opt3.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option4", "", opt4.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option5", "", opt5.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option6", "", opt6.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option7", "", opt7.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option8", "", opt8.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option9", "", opt9.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option10", "", opt10.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option11", "", opt11.Text, Label1.Text + "\" + "RVConfigurator.ini")
        RVProc.Get_Private_Profile_String("communication", "option12", "", opt12.Text, Label1.Text + "\" + "RVConfigurator.ini")
    End Sub

    ''' <summary>
    ''' Any change of port radio re-enables OK, including after a failed exchange left it disabled.
    ''' </summary>
    Private Sub Com1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com1.CheckedChanged
        Me.OKPORT.Enabled = True
    End Sub

    Private Sub Com2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com2.CheckedChanged
        Me.OKPORT.Enabled = True
    End Sub

    Private Sub Com3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com3.CheckedChanged
        Me.OKPORT.Enabled = True
    End Sub

    Private Sub Com4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com4.CheckedChanged
        Me.OKPORT.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves only the port choice to the labels, PortSelectionné and the ini. It neither checks the
    ''' other fields nor contacts the display.
    ''' </summary>
    Private Sub OKCOM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKCOM.Click
        Dim gu As String = Label1.Text
        If Com1.Checked = True Then
            PortSelectionné = 1
            Menu_General.port.Text = "COM1"
            portrecup.Text = "COM1"
            RVProc.Put_Private_Profile_String("communication", "port", "COM1", gu + "\" + "RVConfigurator.ini")
        ElseIf Com2.Checked = True Then
            PortSelectionné = 2
            Menu_General.port.Text = "COM2"
            portrecup.Text = "COM2"
            RVProc.Put_Private_Profile_String("communication", "port", "COM2", gu + "\" + "RVConfigurator.ini")
        ElseIf Com3.Checked = True Then
            PortSelectionné = 3
            Menu_General.port.Text = "COM3"
            portrecup.Text = "COM3"
            RVProc.Put_Private_Profile_String("communication", "port", "COM3", gu + "\" + "RVConfigurator.ini")
        ElseIf Com4.Checked = True Then
            PortSelectionné = 4
            Menu_General.port.Text = "COM4"
            portrecup.Text = "COM4"
            RVProc.Put_Private_Profile_String("communication", "port", "COM4", gu + "\" + "RVConfigurator.ini")
        End If
    End Sub

    ''' <summary>
    ''' Returns an independent Bitmap copy of the file at chemin. The source image is disposed by
    ''' Using once the copy is made, so the file is not held open by the returned image.
    ''' </summary>
    Private Function ChargerImage(ByVal chemin As String) As System.Drawing.Image
        ' If the file is missing or not a valid image, Image.FromFile throws and the exception
        ' passes to the caller.
        Using source As System.Drawing.Image = System.Drawing.Image.FromFile(chemin)
            Return New System.Drawing.Bitmap(source)
        End Using
    End Function
End Class
