''' <summary>
''' The partial factors of each country and the weld setting that frmSetupWeld edits and the weld
''' checks read. "Save as Default" writes the setting to SetupWeld.xml in the data folder, and the
''' start reads it back.
''' </summary>
Public Module GlobalSetupSteelWeld

    Public Structure sSetupSteelData
        Public CountryName As String
        Public gm0 As Single
        Public gm2 As Single
    End Structure

    Public Structure sSetupWeld
        Public CountryName As String
        Public gm0, gm2 As Single
        Public respbetaweld As Boolean
        Public betaweld As Single
        Public resplongweld As Boolean
        Public weldA_Grooveangle, weldB_Grooveangle, weldA_Gap, weldB_Gap As Single
        Public weldA_sFactor, weldA_zFactor, weldA_aFactor As Single
        Public weldB_sFactor, weldB_zFactor, weldB_aFactor As Single
    End Structure

    ''' <summary>Keyed by CountryName, in the order of frmSetupWeld's flag images.</summary>
    Public SetupSteelData As New Dictionary(Of String, sSetupSteelData)
    Public SetupWeld As sSetupWeld

    Private ReadOnly Serializer As New Xml.Serialization.XmlSerializer(GetType(sSetupWeld))

    Sub New()
        Dim factors(,) As Object = {{"Europe", 1.0, 1.25}, {"Norway", 1.05, 1.25}, {"Sweden", 1.0, 1.2},
            {"Denmark", 1.1, 1.35}, {"Finland", 1.0, 1.25}, {"United Kingdom", 1.0, 1.25},
            {"Germany", 1.0, 1.25}, {"Norsok", 1.15, 1.3}, {"User", 1.0, 1.25}}
        For n = 0 To factors.GetUpperBound(0)
            SetupSteelData.Add(factors(n, 0), New sSetupSteelData With {.CountryName = factors(n, 0), .gm0 = factors(n, 1), .gm2 = factors(n, 2)})
        Next
        SetupWeld = New sSetupWeld With {.CountryName = "Europe", .gm0 = SetupSteelData("Europe").gm0, .gm2 = SetupSteelData("Europe").gm2, .betaweld = 0.9,
            .weldA_Grooveangle = 45, .weldB_Grooveangle = 45,
            .weldA_sFactor = 0.3, .weldA_zFactor = 0.2, .weldA_aFactor = 0.4,
            .weldB_sFactor = 0.3, .weldB_zFactor = 0.2, .weldB_aFactor = 0.4}
    End Sub

    Private Function SetupFile() As String
        Return GlobalMain.Main.ProgramDatafolder & "SetupWeld.xml"
    End Function

    Public Sub SaveSetupWeld()
        Using f = File.Create(SetupFile())
            Serializer.Serialize(f, SetupWeld)
        End Using
    End Sub

    Public Sub ReadSetupWeld()
        If Not File.Exists(SetupFile()) Then Exit Sub
        Using f = File.OpenRead(SetupFile())
            SetupWeld = Serializer.Deserialize(f)
        End Using
    End Sub

End Module
