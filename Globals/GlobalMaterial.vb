''' <summary>
''' The steel grades, keyed by name (EN 1993-1-1 Table 3.1, EN 1993-1-8 Table 4.1).
''' </summary>
Public Module GlobalMaterial

    Public Structure sMatData
        Public Name As String
        ''' <summary>Ultimate strength in MPa for t up to 40 mm and for t over 40 mm.</summary>
        Public fu40, fu80 As Single
        ''' <summary>The correlation factor of fillet welds.</summary>
        Public betaw As Single
    End Structure

    Public MatSteelData As New Dictionary(Of String, sMatData)

    Sub New()
        Dim grades(,) As Object = {{"S235", 360, 360, 0.8}, {"S275", 430, 410, 0.85},
            {"S355", 510, 470, 0.9}, {"S420", 520, 520, 1.0}, {"S460", 540, 540, 1.0}}
        For n = 0 To grades.GetUpperBound(0)
            MatSteelData.Add(grades(n, 0), New sMatData With {.Name = grades(n, 0), .fu40 = grades(n, 1), .fu80 = grades(n, 2), .betaw = grades(n, 3)})
        Next
    End Sub

End Module
