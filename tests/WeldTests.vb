Imports Globals
Imports Xunit

''' <summary>
''' The weld panels of aWeld, the checks behind them (mCalcWeld) and the section dialog.
''' </summary>
Public Class WeldTests

    Private Shared ReadOnly S355 As New GlobalWeld.sMat With {.MatData = GlobalMaterial.MatSteelData("S355")}

    ''' <summary>
    ''' Each test starts from the same records and from the setting of the hand checks: gamma M2
    ''' 1.25, the grade's betaw, no long-weld reduction, and demo mode.
    ''' </summary>
    Sub New()
        GlobalSetupSteelWeld.SetupWeld.gm2 = 1.25
        GlobalSetupSteelWeld.SetupWeld.respbetaweld = False
        GlobalSetupSteelWeld.SetupWeld.resplongweld = False
        GlobalMain.Main.Demo = True
        GlobalWeld.weldD1 = New GlobalWeld.sWeld With {.id = "A", .Mat = S355, .t = 10, .Sig = 100, .Tau = 50, .aFW = 4, .s = 3, .z = 2}
        GlobalWeld.weldD2 = GlobalWeld.weldD1
        GlobalWeld.weldDF = New GlobalWeld.sWeld With {.Mat = S355, .t = 20, .Sig = 50, .s = 6, .z = 4, .type = 2}
        GlobalWeld.weldJ1 = New GlobalWeld.sWeld With {.aFW = 5, .s = 4, .z = 3}
        GlobalWeld.weldJ2 = New GlobalWeld.sWeld With {.aFW = 4, .s = 3, .z = 2}
        GlobalWeld.weldJoint = New GlobalWeld.sWeldJoint With {.N = 100, .My = 20, .Vz = 50, .Copehole = 20}
    End Sub

    Private Shared Sub Type(frm As Form, box As String, text As String)
        Find(Of TextBox)(frm, box).Text = text
        Raise(Find(Of TextBox)(frm, box), "OnValidated")
    End Sub

    ''' <summary>
    ''' Weld A, two fillets a = 4 on t = 12 in S235 (fu 360, betaw 0.8): sum a = 8, sigma w =
    ''' 100·12/8 = 150, tau = 50·12/8 = 75, sigma perp = 106.07;
    ''' eta = sqrt(106.07² + 3(106.07² + 75²)) / (360/(0.8·1.25)) = 248.75/360 = 0.691.
    ''' </summary>
    <Fact>
    Sub WeldDetail_MaterialAndThickness_GiveResults()
        GlobalMain.Main.Demo = False
        Using frm As New aWeld.frmWeldDetail
            frm.Show()
            Dim mat = Find(Of ComboBox)(frm, "cboMatA")
            mat.SelectedValue = "S235"
            Raise(mat, "OnSelectionChangeCommitted")
            Type(frm, "txt11", "12")
            Assert.Equal(12.0F, GlobalWeld.weldD1.t)
            Assert.Equal(360.0F, GlobalWeld.weldD1.fuk)
            Assert.Equal(106.07, GlobalWeld.weldD1.SigPerp, 2)
            Assert.Equal(75.0, GlobalWeld.weldD1.TauPar, 2)
            Assert.Equal(0.691, GlobalWeld.weldD1.Eta, 3)
        End Using
    End Sub

    ''' <summary>
    ''' t = 24, s = 6, z = 4: root gap 24 - 12 = 12; a = 6 + 4/sqrt 2 = 8.83; throat stress range
    ''' 50·24/17.66 = 67.96; etaF = 67.96/36 = 1.888.
    ''' </summary>
    <Fact>
    Sub WeldFatigue_Thickness_GivesRootGapAndStressRange()
        Using frm As New aWeld.frmWeldFatigue
            frm.Show()
            Find(Of NumericUpDown)(frm, "nudT").Value = 24
            Assert.Equal(12.0F, GlobalWeld.weldDF.root)
            Assert.Equal("2a (root gap) = 12.0", Find(Of Label)(frm, "lbl_r").Text)
            Assert.Equal(67.96, GlobalWeld.weldDF.dSigW, 2)
            Assert.Equal(1.888, GlobalWeld.weldDF.EtaF, 3)
            Assert.Equal(0.212, GlobalWeld.weldDF.Eta, 3)
        End Using
    End Sub

    ''' <summary>
    ''' IPE 200 (h 200, b 100, tw 5.6, tf 8.5), fillets on both faces, a1 = 5 and a2 = 4:
    ''' A1 = 2·5·(100 + 94.4) = 1944, hw = 183, A2 = 2·4·183 = 1464,
    ''' Iy = 1944·95.75² + 1464·183²/12 = 21.91e6; with N = 200 and My = 20 the flange weld has
    ''' sigma w = 200e3/3408 + 20e6·100/21.91e6 = 58.69 + 91.29 = 149.97, sigma perp = 106.05.
    ''' A picked section with Id 220 shows the end-weld box, as it does at the start.
    ''' </summary>
    <Fact>
    Sub WeldJoint_Load_GivesResults()
        Dim sections = GlobalProfile.ProfListSteel.ToList(), plate = sections(0)
        plate.Id = 220
        plate.NameMat = "Plate - S355"
        GlobalProfile.ProfListSteel.Add(plate)
        Try
            Using frm As New aWeld.frmWeldJoint
                frm.Show()
                Type(frm, "txt1", "200")
                Assert.Equal(200.0F, GlobalWeld.weldJoint.N)
                Assert.Equal(510.0F, GlobalProfile.ProfWeld.fuk)
                Assert.Equal(106.05, GlobalWeld.weldJ1.SigPerp, 2)
                Assert.Equal(0.468, GlobalWeld.weldJ1.Eta, 3)
                Assert.Equal(50000 / 1464, GlobalWeld.weldJ2.TauPar, 2)
                Dim section = Find(Of ComboBox)(frm, "cboProfile")
                section.SelectedIndex = 4
                Raise(section, "OnSelectionChangeCommitted")
                Assert.True(Find(Of CheckBox)(frm, "chkEndWeld").Visible)
            End Using
        Finally
            GlobalProfile.ProfListSteel.Clear()
            GlobalProfile.ProfListSteel.AddRange(sections)
        End Try
    End Sub

    ''' <summary>
    ''' Sig 100 on t = 10, a = 4, s = 3, z = 2 (partial penetration throat 4.414): sigma perp =
    ''' 1000/(sum a)/sqrt 2.
    ''' </summary>
    <Theory>
    <InlineData(0, 88.39)>
    <InlineData(1, 176.78)>
    <InlineData(2, 80.09)>
    <InlineData(3, 160.19)>
    <InlineData(4, 84.04)>
    Sub WeldDetail_EachTypesThroat(weldType As Integer, sigPerp As Double)
        GlobalWeld.weldD1.type = weldType
        GlobalWeld.weldD1.Tau = 0
        aWeld.mCalcWeld.calcWeldDetail()
        Assert.Equal(sigPerp, GlobalWeld.weldD1.SigPerp, 2)
    End Sub

    <Fact>
    Sub WeldDetail_InactiveWeldB_IsNotChecked()
        GlobalWeld.weldD2.respInactive = True
        aWeld.mCalcWeld.calcWeldDetail()
        Assert.Equal(0.0F, GlobalWeld.weldD2.Eta)
        GlobalWeld.weldD2.respInactive = False
        aWeld.mCalcWeld.calcWeldDetail()
        Assert.Equal(GlobalWeld.weldD1.Eta, GlobalWeld.weldD2.Eta)
    End Sub

    ''' <summary>
    ''' The Inactive box stays visible while weld B's group is hidden, so weld B can be turned on
    ''' again, and its results come back in the main window.
    ''' </summary>
    <Fact>
    Sub WeldDetail_InactiveBox_TurnsWeldBOffAndOn()
        MainTests.UseTempDataFolder()
        Using frm As New aMain.frmMain
            frm.Show()
            CType(frm.MainMenuStrip.Items("mnuWeld"), ToolStripMenuItem).DropDownItems("mnuWeldDetail").PerformClick()
            Dim inactive = Find(Of CheckBox)(frm, "chk2")
            inactive.Checked = True
            Assert.True(inactive.Visible)
            Assert.Contains("Weld B: inactive", frm.Results())
            inactive.Checked = False
            Assert.Contains("Weld B: fuk = ", frm.Results())
        End Using
    End Sub

    ''' <summary>
    ''' t = 12, sigma w = 150, tau = 75 in S355: directional 248.75/(510/(0.9·1.25)) = 0.549;
    ''' simplified sqrt(150² + 75²)/(510/(sqrt 3·0.9·1.25)) = 0.641; betaw typed as 1.0 gives
    ''' 248.75/408 = 0.610.
    ''' </summary>
    <Fact>
    Sub Method_Simplified_AgainstDirectional_AndTypedBetaw()
        GlobalWeld.weldD1.t = 12
        aWeld.mCalcWeld.calcWeldDetail()
        Assert.Equal(0.549, GlobalWeld.weldD1.Eta, 3)
        GlobalWeld.weldD1.respSimplified = True
        aWeld.mCalcWeld.calcWeldDetail()
        Assert.Equal(0.641, GlobalWeld.weldD1.Eta, 3)
        GlobalWeld.weldD1.respSimplified = False
        GlobalSetupSteelWeld.SetupWeld.respbetaweld = True
        GlobalSetupSteelWeld.SetupWeld.betaweld = 1.0
        aWeld.mCalcWeld.calcWeldDetail()
        Assert.Equal(0.61, GlobalWeld.weldD1.Eta, 3)
    End Sub

    <Fact>
    Sub Fuk_FollowsThickness()
        GlobalWeld.weldD1.t = 40
        aWeld.mCalcWeld.calcWeldDetail()
        Assert.Equal(510.0F, GlobalWeld.weldD1.fuk)
        GlobalWeld.weldD1.t = 41
        aWeld.mCalcWeld.calcWeldDetail()
        Assert.Equal(470.0F, GlobalWeld.weldD1.fuk)
    End Sub

    ''' <summary>
    ''' IPE 300 under N = 100 alone: Aw = 2·5·(150 + 142.9) + 2·4·278.6 = 5157.8, sigma w = 19.39;
    ''' cope holes of 20 shorten the web lines to 238.6 (20.67); end welds add 4·5·10.7 (18.62).
    ''' </summary>
    <Fact>
    Sub WeldJoint_CopeholeAndEndweld_ChangeTheWeldGroup()
        GlobalProfile.ProfWeld = GlobalProfile.ProfListSteel.Single(Function(p) p.Name = "IPE 300")
        GlobalWeld.weldJoint = New GlobalWeld.sWeldJoint With {.N = 100, .Copehole = 20}
        aWeld.mCalcWeld.calcWeldJoint()
        Assert.Equal(19.39, GlobalWeld.weldJ2.SigPerp * Math.Sqrt(2), 2)
        GlobalWeld.weldJoint.respCopehole = True
        aWeld.mCalcWeld.calcWeldJoint()
        Assert.Equal(20.67, GlobalWeld.weldJ2.SigPerp * Math.Sqrt(2), 2)
        GlobalWeld.weldJoint.respCopehole = False
        GlobalWeld.weldJoint.respEndweld = True
        aWeld.mCalcWeld.calcWeldJoint()
        Assert.Equal(18.62, GlobalWeld.weldJ2.SigPerp * Math.Sqrt(2), 2)
    End Sub

    ''' <summary>
    ''' HEB 300 with flange fillets a = 1.5: the 300 long lines exceed 150a = 225, so
    ''' betaLw = 1.2 - 0.2·300/225 = 0.933 divides the utilisation.
    ''' </summary>
    <Fact>
    Sub WeldJoint_LongWeld_ReducesResistance()
        GlobalProfile.ProfWeld = GlobalProfile.ProfListSteel.Single(Function(p) p.Name = "HEB 300")
        GlobalWeld.weldJ1.aFW = 1.5
        aWeld.mCalcWeld.calcWeldJoint()
        Dim eta = GlobalWeld.weldJ1.Eta
        GlobalSetupSteelWeld.SetupWeld.resplongweld = True
        aWeld.mCalcWeld.calcWeldJoint()
        Assert.Equal(eta / 0.9333, GlobalWeld.weldJ1.Eta, 3)
    End Sub

    ''' <summary>
    ''' Lowering t to 10 with s = 6 pulls s to 4.5, so the root gap is 1.
    ''' </summary>
    <Fact>
    Sub WeldFatigue_ThinnerPlate_PullsSDown()
        Using frm As New aWeld.frmWeldFatigue
            frm.Show()
            Find(Of NumericUpDown)(frm, "nudT").Value = 10
            Assert.Equal(4.5F, GlobalWeld.weldDF.s)
            Assert.Equal(1.0F, GlobalWeld.weldDF.root)
        End Using
    End Sub

    <Fact>
    Sub Demo_LocksMaterialLists()
        Using detail As New aWeld.frmWeldDetail, fatigue As New aWeld.frmWeldFatigue
            Assert.False(Find(Of ComboBox)(detail, "cboMatA").Enabled)
            Assert.False(Find(Of ComboBox)(detail, "cboMatB").Enabled)
            Assert.False(Find(Of ComboBox)(fatigue, "cboMatA").Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' An entry out of range or no number brings its message, and the records stay as they were.
    ''' </summary>
    <Theory>
    <InlineData("frmWeldDetail", "txt11", "0.5", " t >= 1 mm")>
    <InlineData("frmWeldDetail", "txt15", "6", " s <= t/2 ")>
    <InlineData("frmWeldDetail", "txt16", "7", " z <= 2*s ")>
    <InlineData("frmWeldDetail", "txt12", "-1", " Sig >= 0 ")>
    <InlineData("frmWeldDetail", "txt14", "x", " You Must Enter a numeric number ")>
    <InlineData("frmWeldFatigue", "txt13", "11", " s <= t/2 ")>
    <InlineData("frmWeldFatigue", "txt14", "-1", " z >= 0 ")>
    <InlineData("frmWeldJoint", "txt10", "1.5", " a >= 2 mm")>
    <InlineData("frmWeldJoint", "txt12", "9", " z <= 2*s ")>
    <InlineData("frmWeldJoint", "txtCope", "4", " R >= 5 mm")>
    <InlineData("frmWeldJoint", "txt1", "kN", " You Must Enter a numeric number ")>
    Sub Entry_OutOfRangeOrNotANumber_BringsMessage_RecordsUnchanged(panel As String, box As String, typed As String, message As String)
        Using frm As Form = Activator.CreateInstance(GetType(aWeld.mCalcWeld).Assembly.GetType("aWeld." & panel))
            frm.Show()
            Dim before = {GlobalWeld.weldD1, GlobalWeld.weldD2, GlobalWeld.weldDF, GlobalWeld.weldJ1, GlobalWeld.weldJ2}
            Dim joint = GlobalWeld.weldJoint
            Find(Of TextBox)(frm, box).Text = typed
            Assert.Equal({message}, Messages(Sub() Raise(Find(Of TextBox)(frm, box), "OnValidated")))
            Assert.Equal(before, {GlobalWeld.weldD1, GlobalWeld.weldD2, GlobalWeld.weldDF, GlobalWeld.weldJ1, GlobalWeld.weldJ2})
            Assert.Equal(joint, GlobalWeld.weldJoint)
        End Using
    End Sub

    ''' <summary>
    ''' The Section button opens the dialog: a row without a grade keeps it open, with the row as
    ''' typed, once the message loop has run (a later tick); OK stores the edited and added rows
    ''' and makes the current row Prof; Cancel changes nothing.
    ''' </summary>
    <Fact>
    Sub SectionDialog_OkStoresRows_CancelChangesNothing()
        Dim sections = GlobalProfile.ProfListSteel.ToList()
        Try
            Using frm As New aWeld.frmWeldJoint
                frm.Show()
                Dim section = Find(Of Button)(frm, "btnSection")
                Dim ticks = 0, listed = 0, shown As List(Of String) = Nothing, typed As Object = Nothing
                Answer("frmProfile", Sub() section.PerformClick(), Sub(dialog)
                                                                       Dim grid = Find(Of DataGridView)(dialog, "dgvProfile")
                                                                       Dim ok = Find(Of Button)(dialog, "btnOK")
                                                                       ticks += 1
                                                                       If ticks = 1 Then
                                                                           grid.Rows(0).Cells(1).Value = "IPE 220"
                                                                           grid.Rows.Add(101, "IPE 240", Nothing, "240", "120", "6,2", "9.8", True)
                                                                           grid.CurrentCell = grid.Rows(4).Cells(0)
                                                                           shown = Messages(Sub() ok.PerformClick())
                                                                           listed = GlobalProfile.ProfListSteel.Count
                                                                       Else
                                                                           typed = grid.Rows(4).Cells(1).Value
                                                                           grid.Rows(4).Cells(2).Value = "S275"
                                                                           ok.PerformClick()
                                                                       End If
                                                                   End Sub)
                Assert.Equal({" Each section needs an Id, a grade and its sizes as numbers "}, shown)
                Assert.Equal(4, listed)
                Assert.Equal(2, ticks)
                Assert.Equal("IPE 240", typed)
                Assert.Equal(5, GlobalProfile.ProfListSteel.Count)
                Assert.Equal("IPE 220 - S355", GlobalProfile.ProfListSteel(0).NameMat)
                Assert.Equal(6.2F, GlobalProfile.Prof.tw)
                Assert.Equal("IPE 240 - S275", GlobalProfile.Prof.NameMat)
                Dim kept = GlobalProfile.ProfListSteel.ToList()
                Answer("frmProfile", Sub() section.PerformClick(), Sub(dialog)
                                                                       Find(Of DataGridView)(dialog, "dgvProfile").Rows(0).Cells(1).Value = "IPE 100"
                                                                       Find(Of Button)(dialog, "btnCancel").PerformClick()
                                                                   End Sub)
                Assert.Equal(kept, GlobalProfile.ProfListSteel)
                Assert.Equal("IPE 240 - S275", GlobalProfile.Prof.NameMat)
            End Using
        Finally
            GlobalProfile.ProfListSteel.Clear()
            GlobalProfile.ProfListSteel.AddRange(sections)
        End Try
    End Sub

End Class
