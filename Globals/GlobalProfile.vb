''' <summary>
''' The steel sections. A section is a value type: the section dialog's backup and restore rely on
''' copies.
''' </summary>
Public Module GlobalProfile

    Public Structure sProfile
        ''' <summary>The section family: 101 IPE, 102 HEA, 103 HEB.</summary>
        Public Id As Integer
        Public Name, Grade, NameMat As String
        ''' <summary>Height, width, web and flange thickness in mm.</summary>
        Public h, b, tw, tf1 As Single
        Public fuk As Single
        Public respCopehole As Boolean
        Public ymax, ymin As Single
    End Structure

    Public Prof, ProfBu, ProfWeld As sProfile
    Public ProfListSteel As New List(Of sProfile)
    Public ProfListSteelbu As New List(Of sProfile)

    Sub New()
        Dim sections(,) As Object = {{101, "IPE 200", 200, 100, 5.6, 8.5}, {101, "IPE 300", 300, 150, 7.1, 10.7},
            {102, "HEA 200", 190, 200, 6.5, 10}, {103, "HEB 300", 300, 300, 11, 19}}
        For n = 0 To sections.GetUpperBound(0)
            ProfListSteel.Add(New sProfile With {.Id = sections(n, 0), .Name = sections(n, 1), .Grade = "S355",
                .NameMat = sections(n, 1) & " - S355", .h = sections(n, 2), .b = sections(n, 3),
                .tw = sections(n, 4), .tf1 = sections(n, 5), .respCopehole = True})
        Next
        Prof = ProfListSteel(0)
    End Sub

End Module
