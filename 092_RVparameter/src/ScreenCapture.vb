Imports System.Drawing.Imaging

''' <summary>
''' Captures a window's pixels as they stand on the screen, so what the drawing tools drew with
''' CreateGraphics, which is not in the control's Image, is captured too.
''' </summary>
Public Class ScreenCapture

    Public Function CaptureWindow(ByVal handle As IntPtr) As Image
        Dim fenetre As Control = Control.FromHandle(handle)
        Dim zone As Rectangle = fenetre.RectangleToScreen(fenetre.ClientRectangle)
        Dim capture As New Bitmap(zone.Width, zone.Height)
        Dim g As Graphics = Graphics.FromImage(capture)
        g.CopyFromScreen(zone.Location, Point.Empty, zone.Size)
        g.Dispose()
        Return capture
    End Function

    Public Sub CaptureWindowToFile(ByVal handle As IntPtr, ByVal filename As String, ByVal format As ImageFormat)
        Dim capture As Image = CaptureWindow(handle)
        capture.Save(filename, format)
        capture.Dispose()
    End Sub

End Class
