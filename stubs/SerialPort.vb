' Stand-in for System.IO.Ports.SerialPort: Mono cannot open a port on this machine and it has no
' serial line. It keeps the members that the program calls, opens for any port name, and puts the
' stand-in unit (StandInUnit.vb) at the other end of the line.
Namespace Global.System.IO.Ports

    Public Class SerialPort
        Inherits ComponentModel.Component

        ''' <summary>
        ''' The unit at the other end of every port; it keeps its state while ports open and close.
        ''' </summary>
        Public Shared Unit As New SMC62WIN.StandInUnit
        Private Opened As Boolean

        Public Sub New(ByVal container As ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property Parity As Parity = Parity.None
        Public Property DataBits As Integer = 8
        Public Property StopBits As StopBits = StopBits.One

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return Opened
            End Get
        End Property

        Public Sub Open()
            If Opened Then Throw New InvalidOperationException("The port is already open.")
            Opened = True
        End Sub

        Public Sub Close()
            Opened = False
        End Sub

        Public ReadOnly Property BytesToRead As Integer
            Get
                If Not Opened Then Throw New InvalidOperationException("The port is closed.")
                Return Unit.Replies.Length
            End Get
        End Property

        Public Function ReadExisting() As String
            If Not Opened Then Throw New InvalidOperationException("The port is closed.")
            Dim text As String = Unit.Replies.ToString()
            Unit.Replies.Clear()
            Return text
        End Function

        Public Sub Write(ByVal text As String)
            If Not Opened Then Throw New InvalidOperationException("The port is closed.")
            Unit.Receive(text)
        End Sub
    End Class
End Namespace
