Imports System.Reflection

''' <summary>
''' The program as a user meets it: its default forms, the serial line as socat's pseudo-terminal
''' pair with /dev/ttyUSB0 at the program's end, and the board stand-in at the other. Steps run on a
''' timer that keeps ticking inside the program's modal dialogs and message boxes; every message box
''' is answered OK and its text kept in Messages.
''' </summary>
Module Rig
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "torsabex-tests")
    Public ReadOnly ImagePath As String = Path.Combine(Folder, "image.bin")
    Public ReadOnly Messages As New List(Of String)
    Private socat, board As Process

    Public ReadOnly Property F As Global.TORSABEX.My.MyProject.MyForms
        Get
            Return Global.TORSABEX.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' The lines of the shipped data file of the board stand-in.
    ''' </summary>
    Public Function Shipped() As IEnumerable(Of String)
        Return File.ReadAllLines(Path.Combine(TestContext.CurrentContext.TestDirectory, "board.txt"))
    End Function

    ''' <summary>
    ''' A new line, and a board on it holding data unless data is Nothing.
    ''' </summary>
    Public Sub StartLine(ByVal data As IEnumerable(Of String))
        StopLine()
        Directory.CreateDirectory(Folder)
        File.Delete(ImagePath)
        Dim boardEnd = Path.Combine(Folder, "board")
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=" & boardEnd) With {.UseShellExecute = False})
        Dim deadline = DateTime.Now.AddSeconds(10)
        While Not (File.Exists(boardEnd) And File.Exists("/dev/ttyUSB0")) And DateTime.Now < deadline
            Threading.Thread.Sleep(20)
        End While
        If data Is Nothing Then Return
        Dim dataPath = Path.Combine(Folder, "data.txt")
        File.WriteAllLines(dataPath, data)
        Dim exe = Path.Combine(TestContext.CurrentContext.TestDirectory, "Board.exe")
        board = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} {2} {3}", exe, boardEnd, dataPath, ImagePath)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        StringAssert.StartsWith("Board stand-in", board.StandardOutput.ReadLine())
    End Sub

    Public Sub StopLine()
        For Each p In {board, socat}
            If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill() : p.WaitForExit()
        Next
        board = Nothing
        socat = Nothing
    End Sub

    ''' <summary>
    ''' Runs start, which may open a modal dialog, and the steps one after another, each until it
    ''' returns True; fails when they take longer than the limit.
    ''' </summary>
    Public Sub Drive(ByVal start As Action, ByVal ParamArray steps() As Func(Of Boolean))
        Dim index = 0
        Dim busy = False
        Dim failure As String = Nothing
        Dim answered As New HashSet(Of Form)
        Dim deadline = DateTime.Now.AddSeconds(60)
        ' Mono does not tick a timer again while its Tick runs, so a step that waits in a message box
        ' is answered by the other timer.
        Dim answerer As New Timer With {.Interval = 50}
        AddHandler answerer.Tick,
            Sub()
                For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                    If form.Visible AndAlso form.GetType().Name.Contains("MessageBox") AndAlso answered.Add(form) Then
                        Messages.Add(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form))
                        form.DialogResult = DialogResult.OK
                    ElseIf form.Visible AndAlso form.GetType().Name = "DialogForm" AndAlso answered.Add(form) Then
                        CType(form.AcceptButton, Button).PerformClick()
                    End If
                Next
            End Sub
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                If busy Or index >= steps.Length Then Return
                busy = True
                Try
                    If DateTime.Now > deadline Then Throw New TimeoutException("step " & index & " did not end; messages: " & String.Join(" | ", Messages))
                    If steps(index)() Then index += 1
                Catch ex As Exception
                    failure = ex.Message
                    index = steps.Length
                    For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                        If form IsNot F.Form1 Then form.Close()
                    Next
                End Try
                busy = False
            End Sub
        answerer.Start()
        timer.Start()
        Try
            start()
            While index < steps.Length
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
        Finally
            timer.Dispose()
            answerer.Dispose()
        End Try
        If failure IsNot Nothing Then Assert.Fail(failure)
    End Sub

    Public Function Act(ByVal action As Action) As Func(Of Boolean)
        Return Function()
                   action()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Waits for a message box with this text.
    ''' </summary>
    Public Function Said(ByVal text As String) As Func(Of Boolean)
        Return Function() Messages.Remove(text)
    End Function

    ''' <summary>
    ''' Opens the port through COM Setup, as a user does before any other job.
    ''' </summary>
    Public Sub OpenPort()
        Drive(Sub() F.Form1.窗口设置ToolStripMenuItem.PerformClick(),
              Act(Sub()
                      F.Form2.ComboBox1.Text = "/dev/ttyUSB0"
                      F.Form2.ComboBox2.SelectedIndex = 1
                      F.Form2.Button1.PerformClick()
                  End Sub),
              Said("Open Successfully"))
    End Sub
End Module
