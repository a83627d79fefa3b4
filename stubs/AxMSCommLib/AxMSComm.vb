' Stand-in for the MSComm serial ActiveX control (AxMSCommLib.AxMSComm), which is not to be had here.
' It holds the members the program uses; the serial work itself belongs to the serial issue.
Namespace AxMSCommLib

    Public Class AxMSComm
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ' Number of the serial port (COM1 is 1).
        Public Property CommPort As Short
        ' "baud,parity,data bits,stop bits", as "38400,N,8,1".
        Public Property Settings As String = "9600,N,8,1"
        Public Property PortOpen As Boolean
        ' The control's saved state from the form's resources; nothing in it is read.
        Public Property OcxState As AxHost.State

        ' Text written to the port.
        Public Property Output As Object

        ' Text received and not yet read; reading it empties the buffer.
        Public ReadOnly Property Input As Object
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property InBufferCount As Short
            Get
                Return 0
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
