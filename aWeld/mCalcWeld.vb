Imports Globals

''' <summary>
''' The weld checks of the three panels (EN 1993-1-8 for welds, EN 1993-1-9 for fatigue). Each reads
''' the records, the material and the weld setting, and writes its results back into the records.
''' Units: mm and MPa; the joint's loads in kN and kNm.
''' </summary>
Public Module mCalcWeld

    ''' <summary>
    ''' Welds A and B of the double weld detail; weld B only when it is active.
    ''' </summary>
    Public Sub calcWeldDetail()
        checkDetail(GlobalWeld.weldD1)
        If Not GlobalWeld.weldD2.respInactive Then checkDetail(GlobalWeld.weldD2)
    End Sub

    ''' <summary>
    ''' A load-carrying cruciform joint with two partial penetration welds on a plate of thickness t
    ''' under the stress range Sig: weld root failure, detail category 36 (EN 1993-1-9 Table 8.5) at
    ''' 2·10⁶ cycles, and the static check of the same welds with Sig as the stress.
    ''' </summary>
    Public Sub calcWeldDetailFatigue()
        With GlobalWeld.weldDF
            .fuk = fuAt(.Mat.MatData, .t)
            .root = .t - 2 * .s
            .dSigW = .Sig * .t / (2 * throatPP(GlobalWeld.weldDF))
            .EtaF = .dSigW / 36
            checkWeld(GlobalWeld.weldDF, .dSigW, 0, .fuk, betaW(.Mat.MatData), .respSimplified, 1)
        End With
    End Sub

    ''' <summary>
    ''' The section's end welded all round to a plate: weld 1 along the flanges, weld 2 along the web.
    ''' Types 0 and 2 weld both faces of a part, 1 and 3 one face. Each flange has an outer line b,
    ''' an inner line b - tw when both faces are welded, and with end welds its two tips tf1; each
    ''' welded web face a line hw, shortened by the cope holes.
    ''' </summary>
    Public Sub calcWeldJoint()
        Dim p = GlobalProfile.ProfWeld, j = GlobalWeld.weldJoint
        Dim throat1 = throat(GlobalWeld.weldJ1), throat2 = throat(GlobalWeld.weldJ2)
        Dim inner = If(GlobalWeld.weldJ1.type Mod 2 = 0, 1, 0), tips = If(j.respEndweld, 2, 0)
        Dim hw = p.h - 2 * p.tf1
        If p.respCopehole AndAlso j.respCopehole Then hw -= 2 * j.Copehole
        Dim A1 = 2 * throat1 * (p.b + inner * (p.b - p.tw) + tips * p.tf1)
        Dim A2 = If(GlobalWeld.weldJ2.type Mod 2 = 0, 2, 1) * throat2 * hw
        Dim Iy = A1 * ((p.h - p.tf1) / 2) ^ 2 + A2 * hw ^ 2 / 12
        Dim Iz = 2 * throat1 * (p.b ^ 3 + inner * (p.b - p.tw) ^ 3 + tips * p.tf1 ^ 3) / 12
        Dim sigN = Math.Abs(j.N) * 1000.0 / (A1 + A2), momY = Math.Abs(j.My) * 1000000.0
        Dim mat = GlobalMaterial.MatSteelData(p.Grade)
        GlobalProfile.ProfWeld.fuk = fuAt(mat, p.tf1)
        checkWeld(GlobalWeld.weldJ1, sigN + momY * (p.h / 2) / Iy + Math.Abs(j.Mz) * 1000000.0 * (p.b / 2) / Iz,
                  Math.Abs(j.Vy) * 1000.0 / A1, GlobalProfile.ProfWeld.fuk, betaW(mat), j.respSimplified, betaLw(p.b, throat1))
        checkWeld(GlobalWeld.weldJ2, sigN + momY * (hw / 2) / Iy,
                  Math.Abs(j.Vz) * 1000.0 / A2, GlobalProfile.ProfWeld.fuk, betaW(mat), j.respSimplified, betaLw(hw, throat2))
    End Sub

    ''' <summary>
    ''' A plate of thickness t with Sig normal to the welds and Tau along them, carried by the welds
    ''' of its type: 0 two fillets, 1 one fillet, 2 two partial penetration welds, 3 one, 4 one
    ''' partial penetration weld and one fillet.
    ''' </summary>
    Private Sub checkDetail(ByRef w As GlobalWeld.sWeld)
        Dim sumA As Double
        Select Case w.type
            Case 0 : sumA = 2 * w.aFW
            Case 1 : sumA = w.aFW
            Case 2 : sumA = 2 * throatPP(w)
            Case 3 : sumA = throatPP(w)
            Case 4 : sumA = throatPP(w) + w.aFW
        End Select
        w.fuk = fuAt(w.Mat.MatData, w.t)
        checkWeld(w, w.Sig * w.t / sumA, w.Tau * w.t / sumA, w.fuk, betaW(w.Mat.MatData), w.respSimplified, 1)
    End Sub

    ''' <summary>
    ''' A weld whose 45° throat carries sigW normal to its length and tauPar along it: sigma and tau
    ''' perpendicular are sigW/√2. The directional method (4.5.3.2) or the simplified one (4.5.3.3)
    ''' gives the utilisation, the resistance multiplied by betaLw for long welds.
    ''' </summary>
    Private Sub checkWeld(ByRef w As GlobalWeld.sWeld, sigW As Double, tauPar As Double, fu As Double, betaw As Double, simplified As Boolean, betaLw As Double)
        Dim gm2 = GlobalSetupSteelWeld.SetupWeld.gm2
        w.SigPerp = sigW / Math.Sqrt(2)
        w.TauPerp = w.SigPerp
        w.TauPar = tauPar
        If simplified Then
            w.Eta = Math.Sqrt(sigW ^ 2 + tauPar ^ 2) / (fu / (Math.Sqrt(3) * betaw * gm2)) / betaLw
        Else
            w.Eta = Math.Max(Math.Sqrt(w.SigPerp ^ 2 + 3 * (w.TauPerp ^ 2 + tauPar ^ 2)) / (fu / (betaw * gm2)),
                             w.SigPerp / (0.9 * fu / gm2)) / betaLw
        End If
    End Sub

    ''' <summary>fu of the grade at thickness t (EN 1993-1-1 Table 3.1).</summary>
    Private Function fuAt(mat As GlobalMaterial.sMatData, t As Single) As Single
        Return If(t <= 40, mat.fu40, mat.fu80)
    End Function

    ''' <summary>The setting's betaw when it is typed in, else the grade's.</summary>
    Private Function betaW(mat As GlobalMaterial.sMatData) As Single
        Return If(GlobalSetupSteelWeld.SetupWeld.respbetaweld, GlobalSetupSteelWeld.SetupWeld.betaweld, mat.betaw)
    End Function

    ''' <summary>
    ''' The throat of a partial penetration weld: the penetration s plus the throat of the fillet of
    ''' leg z laid over it.
    ''' </summary>
    Private Function throatPP(w As GlobalWeld.sWeld) As Double
        Return w.s + w.z / Math.Sqrt(2)
    End Function

    ''' <summary>The throat of a joint weld: a fillet for types 0 and 1, else partial penetration.</summary>
    Private Function throat(w As GlobalWeld.sWeld) As Double
        Return If(w.type < 2, w.aFW, throatPP(w))
    End Function

    ''' <summary>
    ''' The reduction of a weld of length L and throat a when the setting reduces long welds (4.11):
    ''' 1.2 - 0.2 L/(150 a), at most 1.
    ''' </summary>
    Private Function betaLw(L As Double, a As Double) As Double
        If Not GlobalSetupSteelWeld.SetupWeld.resplongweld Then Return 1
        Return Math.Min(1, 1.2 - 0.2 * L / (150 * a))
    End Function

End Module
