''' <summary>
''' Each test starts with the main window shown, monitoring stopped, a new line with the shipped
''' board on it, the port opened through COM Setup and the board's address in use.
''' </summary>
<Apartment(Threading.ApartmentState.STA), NonParallelizable>
Public MustInherit Class ProgramTest

    <SetUp>
    Public Sub NewLine()
        F.Form1.Show()
        Reconnect(Shipped())
    End Sub

    Public Shared Sub Reconnect(ByVal data As IEnumerable(Of String))
        If F.Form1.Button2.Enabled Then F.Form1.Button2.PerformClick()
        If F.Form1.SerialPort1.IsOpen Then F.Form1.PortClose()
        StartLine(data)
        ID = 1
        OpenPort()
        Messages.Clear()
    End Sub
End Class

''' <summary>
''' The line stays up between tests, so that each can close the port before the next line starts,
''' and goes down after the last.
''' </summary>
<SetUpFixture>
Public Class LastTest
    <OneTimeTearDown>
    Public Sub StopBoard()
        If F.Form1.SerialPort1.IsOpen Then F.Form1.SerialPort1.Close()
        StopLine()
    End Sub
End Class
