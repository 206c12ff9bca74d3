''' <summary>
''' The program's title and data folder, the project's name and identification, and the licence
''' state that the start and frmLicense set.
''' </summary>
Public Module GlobalMain

    Public Structure sMain
        Public ProgTitle As String
        Public FileName As String
        ''' <summary>Ends with a separator: callers join it to a file name with none.</summary>
        Public ProgramDatafolder As String
        Public LicenseFile As String
        ''' <summary>True without a valid licence; the weld panels then lock the material lists.</summary>
        Public Demo As Boolean
    End Structure

    Public Structure sProject
        Public Proj As String
        Public Ident As String
    End Structure

    Public Main As New sMain With {
        .ProgTitle = "Weld",
        .FileName = "Untitled",
        .ProgramDatafolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "aWeld") & Path.DirectorySeparatorChar,
        .LicenseFile = "license.txt",
        .Demo = True}

    Public p_Nortaza As sProject
    Public LicCheck As Boolean

End Module
