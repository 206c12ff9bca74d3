''' <summary>
''' ShowPanel sets this flag; once it is cleared, frmMain's idle handler remakes the active panel.
''' </summary>
Public Module GlobalVariables

    Public ResultsOK As Boolean

End Module
