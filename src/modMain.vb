Module modMain
    ' The program-data folder; Form1_Load sets it.
    Public strProgramDataFolder As String

    ' Ends the program at once: Application.Exit from FormClosing raises FormClosing again.
    Public Sub KillApp()
        End
    End Sub
End Module
