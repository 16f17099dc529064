' Stand-in for the one member of System.IO.Ports.SerialPort that Mono lacks: its
' ReceivedBytesThreshold setter throws NotImplementedException. The threshold only paces the
' DataReceived event, which the program does not handle; where the platform has no threshold, this
' holds the value. Everything else is the platform's SerialPort.
Public Class MonoSerialPort
    Inherits System.IO.Ports.SerialPort

    Private threshold As Integer = 1

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Public Shadows Property ReceivedBytesThreshold As Integer
        Get
            Return threshold
        End Get
        Set(ByVal value As Integer)
            Try
                MyBase.ReceivedBytesThreshold = value
            Catch ex As NotImplementedException
            End Try
            threshold = value
        End Set
    End Property
End Class
