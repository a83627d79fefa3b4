Imports System.IO
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's body on a thread of its own in a single-threaded apartment, as the program's
''' Sub Main does, closes the message boxes the program shows (keeping their texts), and fails the
''' test when it does not end within a minute. The drive C: stand-in is pointed at a folder of the
''' test's own, laid out as the start command does, with one configuration, "essai", made from New.
''' </summary>
Module Ui

    Public Const Racine As String = "C:\Program Files\MELBENOR\RVConfigurator\"
    Public Const Essai As String = Racine & "essai"
    Public Messages As New List(Of String)
    Private driveC As String

    Sub RunUi(ByVal body As Action)
        Dim failure As Exception = Nothing
        driveC = Path.Combine(Path.GetTempPath(), "rvparameter-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("RV_DRIVE_C", driveC)
        CopyFolder(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RVConfigurator"), Local(Racine))
        CopyFolder(Local(Racine & "New"), Local(Essai))
        Messages.Clear()
        Dim t As New Thread(Sub()
                                Dim minuteur As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                AddHandler minuteur.Tick, AddressOf CloseMessageBoxes
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                                minuteur.Dispose()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    f.Dispose()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Assert.True(t.Join(TimeSpan.FromMinutes(1)), "the test did not end within a minute")
        Directory.Delete(driveC, True)
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>The folder on this machine that a C:\ path names.</summary>
    Function Local(ByVal windowsPath As String) As String
        Return driveC & windowsPath.Substring(2).Replace("\", "/")
    End Function

    ''' <summary>Opens the configuration "essai" as the configuration window does; gives the main window.</summary>
    Function OpenEssai() As Menu_General
        Dim choix As New configuration
        choix.Show()
        choix.config.Text = choix.config.Items.Cast(Of String).Single(Function(d) d.EndsWith("essai"))
        choix.OKbuton.PerformClick()
        Return Shown(Of Menu_General)()
    End Function

    ''' <summary>The value of a key in the RVConfigurator.ini of a folder.</summary>
    Function Ini(ByVal dossier As String, ByVal section As String, ByVal cle As String) As String
        Dim lignes = File.ReadAllLines(Local(dossier & "\RVConfigurator.ini"))
        Dim debut = Array.FindIndex(lignes, Function(l) l = "[" & section & "]")
        Return lignes.Skip(debut + 1).TakeWhile(Function(l) Not l.StartsWith("[")).Single(Function(l) l.StartsWith(cle & "=")).Substring(cle.Length + 1)
    End Function

    ''' <summary>The size of a picture file.</summary>
    Function Taille(ByVal fichier As String) As Size
        Using b As New Bitmap(Local(fichier))
            Return b.Size
        End Using
    End Function

    ''' <summary>The last shown window of type T.</summary>
    Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).Last(Function(f) f.Visible)
    End Function

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

    Private Sub CopyFolder(ByVal source As String, ByVal target As String)
        Directory.CreateDirectory(target)
        For Each f As String In Directory.GetFiles(source)
            File.Copy(f, Path.Combine(target, Path.GetFileName(f)))
        Next
        For Each d As String In Directory.GetDirectories(source)
            CopyFolder(d, Path.Combine(target, Path.GetFileName(d)))
        Next
    End Sub

End Module
