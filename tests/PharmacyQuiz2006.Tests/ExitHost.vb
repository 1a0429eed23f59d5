''' <summary>
''' The child process of the Exit tests: it starts the built program through its own Main, and
''' a timer clicks the Exit item named by the argument ("menu" or "tray"). Exit runs End, so
''' the process must end by itself.
''' </summary>
Module ExitHost
    Sub Main(ByVal args As String())
        Dim t As New Timer With {.Interval = 500}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Dim quiz As Form1 = Application.OpenForms(0)
                               If args(0) = "tray" Then
                                   quiz.ExitToolStripMenuItem1.PerformClick()
                               Else
                                   quiz.ExitToolStripMenuItem.PerformClick()
                               End If
                           End Sub
        t.Start()
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
    End Sub
End Module
