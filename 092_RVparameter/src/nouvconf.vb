''' <summary>
''' Creates a new configuration folder named after the text typed into nomconfig, and fills it with
''' a template set of bitmaps and an ini file copied from the New folder under the program
''' directory. If a folder of that name already exists, nothing is copied: the name is handed to a
''' replacedirectory form instead. When the user leaves or the copy succeeds, this form hides and a
''' newly created Menu_General form is shown. A copy error is reported in a message box, and only a
''' folder that this click created is rolled back.
''' </summary>
Public Class nouvconf

    ''' <summary>
    ''' Back button: hides this dialog and shows a new Menu_General instance rather than an existing
    ''' one, and nothing is written to disk.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim f As New nouvconf
        Dim fmg As New Menu_General
        Me.Visible = False
        fmg.Visible = True
    End Sub

    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim myFolderDir As New OpenFileDialog
        Dim fnconf As New nouvconf
        Dim frep As New replacedirectory
        Dim fmg As New Menu_General
        Dim nconfig As String
        Dim path1 As String
        Dim path2 As String
        Dim path As String
        ' Set only after CreateDirectory succeeds, so the Catch removes a folder this click made
        ' and never one that was already there or that failed to be created.
        Dim created As Boolean = False

        nconfig = nomconfig.Text
        path1 = "C:\Program Files\MELBENOR\RVConfigurator\"
        ' Template folder that every file below is read from; each file must exist, or FileCopy
        ' throws and the Catch rolls back.
        path2 = "C:\Program Files\MELBENOR\RVConfigurator\New\"
        ' The typed name is appended without checking it, so an empty name makes path equal to the
        ' base folder with its trailing backslash, and the existence test then checks that base
        ' folder itself.
        path = "C:\Program Files\MELBENOR\RVConfigurator\" & nconfig

        'vérification présence fichier 
        Try
            ' Existing folder: nothing is copied or overwritten, and the name is passed to the
            ' nomconfig box of replacedirectory before this dialog hides.
            If System.IO.Directory.Exists(path) Then
                MsgBox(path & " Existe Déjà")
                nconfig = nomconfig.Text
                frep.Visible = True
                frep.nomconfig.Text = nconfig
                Me.Visible = False
                Exit Sub
            Else
                ' création répertoire se RVConfig
                System.IO.Directory.CreateDirectory(path)
                created = True

                'recopie images
                FileCopy(path2 & "0.bmp", path & "\0.bmp")
                ' If any copy fails, the error is shown, the new folder is removed, and this
                ' dialog stays open so the same name can be tried again.
                FileCopy(path2 & "1.bmp", path & "\1.bmp")
                ' The bitmaps come in pairs, N.bmp and N+.bmp, for N from 0 to 22, and keep the
                ' same names in the new folder.
                FileCopy(path2 & "1+.bmp", path & "\1+.bmp")
                FileCopy(path2 & "2.bmp", path & "\2.bmp")
                FileCopy(path2 & "2+.bmp", path & "\2+.bmp")
                FileCopy(path2 & "3.bmp", path & "\3.bmp")
                FileCopy(path2 & "3+.bmp", path & "\3+.bmp")
                FileCopy(path2 & "4.bmp", path & "\4.bmp")
                FileCopy(path2 & "4+.bmp", path & "\4+.bmp")
                FileCopy(path2 & "5.bmp", path & "\5.bmp")
                FileCopy(path2 & "5+.bmp", path & "\5+.bmp")
                FileCopy(path2 & "6.bmp", path & "\6.bmp")
                FileCopy(path2 & "6+.bmp", path & "\6+.bmp")
                FileCopy(path2 & "7.bmp", path & "\7.bmp")
                FileCopy(path2 & "7+.bmp", path & "\7+.bmp")
                FileCopy(path2 & "8.bmp", path & "\8.bmp")
                FileCopy(path2 & "8+.bmp", path & "\8+.bmp")
                FileCopy(path2 & "9.bmp", path & "\9.bmp")
                FileCopy(path2 & "9+.bmp", path & "\9+.bmp")
                FileCopy(path2 & "10.bmp", path & "\10.bmp")
                FileCopy(path2 & "10+.bmp", path & "\10+.bmp")

                FileCopy(path2 & "11.bmp", path & "\11.bmp")
                FileCopy(path2 & "11+.bmp", path & "\11+.bmp")
                FileCopy(path2 & "12.bmp", path & "\12.bmp")
                FileCopy(path2 & "12+.bmp", path & "\12+.bmp")
                FileCopy(path2 & "13.bmp", path & "\13.bmp")
                FileCopy(path2 & "13+.bmp", path & "\13+.bmp")
                FileCopy(path2 & "14.bmp", path & "\14.bmp")
                FileCopy(path2 & "14+.bmp", path & "\14+.bmp")
                FileCopy(path2 & "15.bmp", path & "\15.bmp")
                FileCopy(path2 & "15+.bmp", path & "\15+.bmp")
                FileCopy(path2 & "16.bmp", path & "\16.bmp")
                FileCopy(path2 & "16+.bmp", path & "\16+.bmp")
                FileCopy(path2 & "17.bmp", path & "\17.bmp")
                FileCopy(path2 & "17+.bmp", path & "\17+.bmp")
                FileCopy(path2 & "18.bmp", path & "\18.bmp")
                FileCopy(path2 & "18+.bmp", path & "\18+.bmp")
                FileCopy(path2 & "19.bmp", path & "\19.bmp")
                FileCopy(path2 & "19+.bmp", path & "\19+.bmp")
                FileCopy(path2 & "20.bmp", path & "\20.bmp")
                FileCopy(path2 & "20+.bmp", path & "\20+.bmp")
                ' Number 21 breaks the pattern, because its pair is named Texte21.bmp and
                ' Texte21+.bmp.
                FileCopy(path2 & "Texte21.bmp", path & "\Texte21.bmp")
                FileCopy(path2 & "Texte21+.bmp", path & "\Texte21+.bmp")
                FileCopy(path2 & "22.bmp", path & "\22.bmp")
                FileCopy(path2 & "22+.bmp", path & "\22+.bmp")

                ' The ini is copied last, so a folder that holds the ini also holds every bitmap.
                FileCopy(path2 & "RVConfigurator.ini", path & "\RVConfigurator.ini")

                MsgBox("Dossier de configuration créé")
                ' Reached only after every copy has succeeded.
                Me.Visible = False
                fmg.Visible = True
            End If
        Catch excpt As Exception
            MsgBox(excpt.Message)
            If created Then
                Try
                    ' The recursive delete also removes bitmaps already copied, and a failure here
                    ' is swallowed, so the user sees only the first error message.
                    System.IO.Directory.Delete(path, True)
                Catch
                End Try
            End If
        End Try


    End Sub
End Class
