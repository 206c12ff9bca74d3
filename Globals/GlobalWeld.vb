''' <summary>
''' The weld records that the panels edit and the weld checks fill in: weldD1 and weldD2 (double
''' weld detail A and B), weldDF (fatigue detail), weldJ1 and weldJ2 (joint welds at the flanges and
''' at the web) and weldJoint (the joint's loads and options).
''' </summary>
Public Module GlobalWeld

    Public Structure sMat
        Public MatData As GlobalMaterial.sMatData
    End Structure

    Public Structure sWeld
        Public id As String
        Public Mat As sMat
        Public t, Sig, Tau, aFW, s, z As Single
        ''' <summary>The index of the weld type in Weldtypes_Double or Weldtypes_Joint.</summary>
        Public type As Integer
        Public respSimplified, respInactive As Boolean
        ' Results of the checks: fu at t, the root gap, the throat stresses, the utilisation, and for
        ' fatigue the throat stress range and its utilisation.
        Public fuk, root As Single
        Public SigPerp, TauPerp, TauPar, Eta As Single
        Public dSigW, EtaF As Single
    End Structure

    Public Structure sWeldJoint
        Public id As String
        ''' <summary>Loads in kN and kNm.</summary>
        Public N, My, Vz, Mz, Vy As Single
        Public respEndweld, respCopehole As Boolean
        Public Copehole As Single
        Public respSimplified As Boolean
    End Structure

    Public weldD1, weldD2, weldDF, weldJ1, weldJ2 As sWeld
    Public weldJoint As sWeldJoint

    ''' <summary>One name per weld type image, the list position being the type code.</summary>
    Public Weldtypes_Double As String() = {"Fillet+Fillet", "Fillet", "PartPen+PartPen", "PartPen", "PartPen+Fillet"}
    Public Weldtypes_Joint As String() = {"Fillet+Fillet", "Fillet", "PartPen+PartPen", "PartPen"}

    Sub New()
        Dim S355 As New sMat With {.MatData = GlobalMaterial.MatSteelData("S355")}
        weldD1 = New sWeld With {.id = "A", .Mat = S355, .t = 10, .Sig = 100, .Tau = 50, .aFW = 4, .s = 3, .z = 2, .type = 0}
        weldD2 = New sWeld With {.id = "B", .Mat = S355, .t = 10, .Sig = 100, .Tau = 50, .aFW = 4, .s = 3, .z = 2, .type = 2}
        weldDF = New sWeld With {.id = "F", .Mat = S355, .t = 20, .Sig = 50, .s = 6, .z = 4, .type = 2}
        weldJ1 = New sWeld With {.aFW = 5, .s = 4, .z = 3, .type = 0}
        weldJ2 = New sWeld With {.aFW = 4, .s = 3, .z = 2, .type = 0}
        weldJoint = New sWeldJoint With {.id = "J1", .N = 100, .My = 20, .Vz = 50, .Copehole = 20}
    End Sub

End Module
