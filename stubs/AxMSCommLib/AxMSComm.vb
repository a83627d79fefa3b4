' Stand-in for the MSComm serial ActiveX control (AxMSCommLib.AxMSComm), which is not to be had here.
' Its serial work is handed on to System.IO.Ports.SerialPort: CommPort n opens the serial device that
' the environment variable RV_COMn names (COMn when it is unset), with the framing that Settings gives.
Namespace AxMSCommLib

    Public Class AxMSComm
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly ligne As New SerialPort()

        ' Number of the serial port (COM1 is 1).
        Public Property CommPort As Short
        ' "baud,parity,data bits,stop bits", as "38400,N,8,1".
        Public Property Settings As String = "9600,N,8,1"
        ' The control's saved state from the form's resources; nothing in it is read.
        Public Property OcxState As AxHost.State

        Public Property PortOpen As Boolean
            Get
                Return ligne.IsOpen
            End Get
            Set(ByVal value As Boolean)
                If Not value Then
                    ligne.Close()
                    Return
                End If
                Dim champs() As String = Settings.Split(","c)
                ligne.PortName = If(Environment.GetEnvironmentVariable("RV_COM" & CommPort), "COM" & CommPort)
                ligne.BaudRate = CInt(champs(0))
                ligne.Parity = CType("NOEMS".IndexOf(champs(1).ToUpper()), Parity)
                ligne.DataBits = CInt(champs(2))
                ligne.StopBits = If(champs(3) = "1.5", StopBits.OnePointFive, CType(CInt(champs(3)), StopBits))
                ligne.Open()
            End Set
        End Property

        ' Text written to the port.
        Public Property Output As Object
            Get
                Return ""
            End Get
            Set(ByVal value As Object)
                ligne.Write(CStr(value))
            End Set
        End Property

        ' Text received and not yet read ("" when nothing is waiting); reading it empties the buffer.
        Public ReadOnly Property Input As Object
            Get
                Return If(ligne.BytesToRead = 0, "", ligne.ReadExisting())
            End Get
        End Property

        ' Characters waiting in the receive buffer (none while the port is closed).
        Public ReadOnly Property InBufferCount As Short
            Get
                Return If(ligne.IsOpen, CShort(ligne.BytesToRead), 0S)
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then ligne.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
