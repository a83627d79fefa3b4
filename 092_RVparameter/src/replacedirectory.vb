''' <summary>
''' Creates a configuration folder under the fixed RVConfigurator install path, named from this
''' form's nomconfig box, and fills it with copies of the template bitmaps kept in the New
''' subfolder. Button1 builds the folder, copies every template, confirms with a message box, then
''' hides this form and shows a fresh Menu_General. Button2 skips all file work and hides this form
''' in favour of a fresh nouvconf form.
''' </summary>
Public Class replacedirectory

    ''' <summary>
    ''' The folder must exist before the copies, since FileCopy does not create missing destination
    ''' folders; CreateDirectory does nothing if the folder is already there. A missing template
    ''' throws and ends the handler partway, leaving the earlier copies in place and the menu
    ''' unshown.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim directrv As String
        Dim directconfig As String
        Dim directoldest As String
        Dim menug As Menu_General
        Dim Openf1 As New OpenFileDialog
        Dim nom As String
        Dim nouveau As New nouvconf

        nom = nouveau.nomconfig.Text
        directrv = "C:\Program Files\MELBENOR\RVConfigurator\"
        directoldest = "C:\Program Files\MELBENOR\RVConfigurator\New\"
        ' directrv already ends with a backslash, so a name such as "Demo" gives
        ' "...\RVConfigurator\Demo" with no trailing one; that is why each destination below adds
        ' its own "\".
        directconfig = directrv + nomconfig.Text
        System.IO.Directory.CreateDirectory(directconfig)

        ' Each number from 0 to 20 has a plain and a "+" bitmap, followed by the Texte21 pair,
        ' giving 44 copies, each keeping its template's file name.
        FileCopy(directoldest & "0.bmp", directconfig & "\0.bmp")
        FileCopy(directoldest & "1.bmp", directconfig & "\1.bmp")
        FileCopy(directoldest & "1+.bmp", directconfig & "\1+.bmp")
        FileCopy(directoldest & "2.bmp", directconfig & "\2.bmp")
        FileCopy(directoldest & "2+.bmp", directconfig & "\2+.bmp")
        FileCopy(directoldest & "3.bmp", directconfig & "\3.bmp")
        FileCopy(directoldest & "3+.bmp", directconfig & "\3+.bmp")
        FileCopy(directoldest & "4.bmp", directconfig & "\4.bmp")
        FileCopy(directoldest & "4+.bmp", directconfig & "\4+.bmp")
        FileCopy(directoldest & "5.bmp", directconfig & "\5.bmp")
        FileCopy(directoldest & "5+.bmp", directconfig & "\5+.bmp")
        FileCopy(directoldest & "6.bmp", directconfig & "\6.bmp")
        FileCopy(directoldest & "6+.bmp", directconfig & "\6+.bmp")
        FileCopy(directoldest & "7.bmp", directconfig & "\7.bmp")
        FileCopy(directoldest & "7+.bmp", directconfig & "\7+.bmp")
        FileCopy(directoldest & "8.bmp", directconfig & "\8.bmp")
        FileCopy(directoldest & "8+.bmp", directconfig & "\8+.bmp")
        FileCopy(directoldest & "9.bmp", directconfig & "\9.bmp")
        FileCopy(directoldest & "9+.bmp", directconfig & "\9+.bmp")
        FileCopy(directoldest & "10.bmp", directconfig & "\10.bmp")
        FileCopy(directoldest & "10+.bmp", directconfig & "\10+.bmp")
        FileCopy(directoldest & "11.bmp", directconfig & "\11.bmp")
        FileCopy(directoldest & "11+.bmp", directconfig & "\11+.bmp")
        FileCopy(directoldest & "12.bmp", directconfig & "\12.bmp")
        FileCopy(directoldest & "12+.bmp", directconfig & "\12+.bmp")
        FileCopy(directoldest & "13.bmp", directconfig & "\13.bmp")
        FileCopy(directoldest & "13+.bmp", directconfig & "\13+.bmp")
        FileCopy(directoldest & "14.bmp", directconfig & "\14.bmp")
        FileCopy(directoldest & "14+.bmp", directconfig & "\14+.bmp")
        FileCopy(directoldest & "15.bmp", directconfig & "\15.bmp")
        FileCopy(directoldest & "15+.bmp", directconfig & "\15+.bmp")
        FileCopy(directoldest & "16.bmp", directconfig & "\16.bmp")
        FileCopy(directoldest & "16+.bmp", directconfig & "\16+.bmp")
        FileCopy(directoldest & "17.bmp", directconfig & "\17.bmp")
        FileCopy(directoldest & "17+.bmp", directconfig & "\17+.bmp")
        FileCopy(directoldest & "18.bmp", directconfig & "\18.bmp")
        FileCopy(directoldest & "18+.bmp", directconfig & "\18+.bmp")
        FileCopy(directoldest & "19.bmp", directconfig & "\19.bmp")
        FileCopy(directoldest & "19+.bmp", directconfig & "\19+.bmp")
        FileCopy(directoldest & "20.bmp", directconfig & "\20.bmp")
        FileCopy(directoldest & "20+.bmp", directconfig & "\20+.bmp")
        FileCopy(directoldest & "Texte21.bmp", directconfig & "\Texte21.bmp")
        FileCopy(directoldest & "Texte21+.bmp", directconfig & "\Texte21+.bmp")

        MsgBox("Dossier de configuration créé")
        ' A new Menu_General instance is made on each click, and this form is only hidden, not
        ' closed.
        menug = New Menu_General
        Me.Visible = False
        menug.Visible = True
    End Sub

    ''' <summary>
    ''' A new nouvconf instance is shown rather than any earlier one, so whatever that form held
    ''' before comes back empty.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim nouveau As New nouvconf
        Me.Visible = False
        nouveau.Visible = True
    End Sub
End Class
