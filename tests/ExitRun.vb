''' <summary>
''' Run as a program of its own by the exit test: starts the form, clicks the exit button, and
''' reports 3 if the click returned instead of ending the program.
''' </summary>
Friend Module ExitRun
    Sub Main()
        Using p As New Prog()
            p.Click("m_k_8")
        End Using
        Environment.Exit(3)
    End Sub
End Module
