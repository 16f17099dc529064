''' <summary>
''' Each test starts with a new main window, a new line with the shipped board on it and the port
''' opened through COM Setup.
''' </summary>
<Apartment(Threading.ApartmentState.STA), NonParallelizable>
Public MustInherit Class ProgramTest

    <SetUp>
    Public Sub NewLine()
        Reconnect(Shipped())
    End Sub

    Public Shared Sub Reconnect(ByVal data As IEnumerable(Of String))
        If F.Form1.Button2.Enabled Then F.Form1.Button2.PerformClick()
        NewMainWindow()
        StartLine(data)
        OpenPort()
        Messages.Clear()
    End Sub

    ''' <summary>
    ''' Closes the main window, which closes the port, and shows a new one, with new grids for its
    ''' Load to fill, as a user who starts the program again.
    ''' </summary>
    Public Shared Sub NewMainWindow()
        Drive(Sub() F.Form1.Close())
        F.Form1 = Nothing
        F.Form8 = Nothing
        F.Form9 = Nothing
        F.Form1.Show()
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
