''' <summary>
''' The font of the forms and of the painted results, the font size of the weld previews, and the
''' brush behind the selected item of the owner-drawn lists.
''' </summary>
Public Module GlobalWritePrint

    Public formFont As New Font("Arial", 9)
    Public FontSize As Single = 8
    Public BlueHatch As Brush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent50, Color.Blue, Color.RoyalBlue)

End Module
