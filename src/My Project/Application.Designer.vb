Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Form1 is the main window; closing it ends the program.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TORSABEX.Form1
        End Sub
    End Class
End Namespace
