Module modMain

    ''' <summary>
    ''' Opens the main window; its Load event does the rest of the start.
    ''' </summary>
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

End Module
