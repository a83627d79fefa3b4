Imports System.IO
Imports System.Threading

''' <summary>
''' A serial line for a test: a pty pair made by socat, COMn (RV_COMn, COM1 unless told otherwise)
''' pointed at its near end and, unless told otherwise, the stand-in display (stubs/DisplayStandIn) on
''' its far end. Journal holds what the display handled, one frame a line. Every wait is bounded, and
''' neither process holds the test run's own output open.
''' </summary>
Class LigneSerie
    Implements IDisposable

    Public ReadOnly Journal As New List(Of String)
    Private ReadOnly dossier As String = Path.Combine(Path.GetTempPath(), "rvserie-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly socat, afficheur As Process
    Private ReadOnly reglage As String

    Sub New(Optional ByVal avecAfficheur As Boolean = True, Optional ByVal com As Integer = 1)
        reglage = "RV_COM" & com
        Directory.CreateDirectory(dossier)
        socat = Process.Start(New ProcessStartInfo("socat", $"pty,raw,echo=0,link={dossier}/afficheur pty,raw,echo=0,link={dossier}/com1") With {.UseShellExecute = False, .RedirectStandardError = True})
        Attendre(Function() File.Exists(dossier & "/afficheur") AndAlso File.Exists(dossier & "/com1"))
        Environment.SetEnvironmentVariable(reglage, dossier & "/com1")
        If Not avecAfficheur Then Return
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DisplayStandIn.exe")
        afficheur = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" {dossier}/afficheur") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        AddHandler afficheur.OutputDataReceived, Sub(s, e)
                                                      SyncLock Journal
                                                          If e.Data IsNot Nothing Then Journal.Add(e.Data)
                                                      End SyncLock
                                                  End Sub
        afficheur.BeginOutputReadLine()
        Attendre(Function() Lignes().Any(Function(l) l.StartsWith("ready")))
    End Sub

    Function Lignes() As List(Of String)
        SyncLock Journal
            Return Journal.ToList()
        End SyncLock
    End Function

    ''' <summary>Answers each piece the program writes with the text given, in place of the display.</summary>
    Sub RepondreToujours(ByVal reponse As String)
        Dim bout As New FileStream(dossier & "/afficheur", FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Dim octets() As Byte = Text.Encoding.ASCII.GetBytes(reponse & vbCr)
        Dim t As New Thread(Sub()
                                Dim tampon(4095) As Byte
                                Try
                                    Do While bout.Read(tampon, 0, tampon.Length) > 0
                                        bout.Write(octets, 0, octets.Length)
                                        bout.Flush()
                                    Loop
                                Catch ex As IOException
                                End Try
                            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Shared Sub Attendre(ByVal condition As Func(Of Boolean))
        Dim limite As Date = Now.AddSeconds(10)
        Do Until condition()
            Assert.True(Now < limite, "the serial line did not come up within 10 seconds")
            Thread.Sleep(50)
        Loop
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        For Each p As Process In {afficheur, socat}
            If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill() : p.WaitForExit(5000)
        Next
        Environment.SetEnvironmentVariable(reglage, Nothing)
        Directory.Delete(dossier, True)
    End Sub

End Class
