' Partial definition of the application's main window. The shared Main starts the message loop
' with a new instance, the constructor builds its controls through InitializeComponent, and
' Dispose releases the designer's component container before the base form. The class also
' declares user32 imports for loading a cursor file and replacing a system cursor, and gdi32
' imports for solid brushes and flood fills. Fields hold point tables, a pen and a fill colour.
Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

    Private nouveau As nouvconf
    ''' <summary>
    ''' As a Byte it can only hold 0 to 255.
    ''' </summary>
    Public PortSelectionné As Byte

    ''' <summary>
    ''' The "A" alias passes the path as an ANSI string; the call returns zero when the file cannot
    ''' be loaded as a cursor.
    ''' </summary>
    Private Declare Function LoadCursorFromFile Lib "user32" Alias "LoadCursorFromFileA" (ByVal lpFileName As String) As Integer
    'curseur système
    'Function qui charge le curseur
    Private Declare Function SetSystemCursor Lib "user32" (ByVal hcur As Integer, ByVal id As Integer) As Integer
    'ID d'annulation pour le système
    Const OCR_NORMAL As Integer = 32512
    ''' <summary>
    ''' Declared without As, so it is typed Object.
    ''' </summary>
    Private NbrPtsA
    Private NbrPtsB
    ''' <summary>
    ''' Nothing until it is dimensioned; index it only after a ReDim.
    ''' </summary>
    Private TabloA(,) As Integer
    Private TabloB(,) As Integer
    Private varAntiRappel As Boolean
    Private CoulFondZone As Color
    Private xx
    Private yy
    Private t
    Private tt

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as dialogs and
    ''' the clipboard.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Blocks until this form closes, so the program ends with the main window.
        Application.Run(New Menu_General())
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when called from the finalizer, where managed objects must not be
        ' touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents ascenseur As System.Windows.Forms.TrackBar
    Friend WithEvents newmenu As System.Windows.Forms.MenuItem
    Friend WithEvents helpbuton As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents settingsbuton As System.Windows.Forms.Button
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents newbuton As System.Windows.Forms.Button
    Friend WithEvents openbuton As System.Windows.Forms.Button
    Friend WithEvents exitbuton As System.Windows.Forms.Button
    Friend WithEvents editbuton As System.Windows.Forms.Button
    Friend WithEvents downloadbuton As System.Windows.Forms.Button

#End Region

    'fill tools

    Public PreviousPoint As Point
    Public ThePen As Pen = New Pen(Color.Black)

    ''' <summary>
    ''' Takes a GDI COLORREF (0x00BBGGRR), not a .NET ARGB value; each brush must be released with
    ''' DeleteObject.
    ''' </summary>
    Private Declare Function CreateSolidBrush Lib "gdi32.dll" (ByVal crColor As Integer) As IntPtr
    Private Declare Function DeleteObject Lib "gdi32.dll" (ByVal hObject As IntPtr) As Integer
    ''' <summary>
    ''' With FLOODFILLSURFACE it fills the area whose colour equals crColor; with 0 it fills up to a
    ''' border of that colour.
    ''' </summary>
    Private Declare Function ExtFloodFill Lib "gdi32" (ByVal hdc As IntPtr, ByVal nXStart As Integer, ByVal nYStart As Integer, ByVal crColor As Integer, ByVal fuFillType As Integer) As Integer
    ''' <summary>
    ''' Returns the previously selected object, which is reselected before the brush is deleted.
    ''' </summary>
    Private Declare Function SelectObject Lib "gdi32.dll" (ByVal hdc As IntPtr, ByVal hObject As IntPtr) As IntPtr

    Public Declare Function FloodFill Lib "gdi32" (ByVal hDC As Integer, ByVal x As Integer, ByVal y As Integer, ByVal crColor As Integer) As Integer
    Private Const FLOODFILLSURFACE As Integer = 1

End Class
