Imports Globals

''' <summary>
''' The program's main window: the menus, the active weld panel in pnlWeld, and beside it the
''' results of that panel's check, painted from the weld records whenever the window repaints. The
''' panels repaint every open form after each check.
''' </summary>
Public Class frmMain

    ''' <summary>The weld panel shown in pnlWeld, or Nothing.</summary>
    Private active As Form

    ''' <summary>
    ''' The start: creates the data folder, reads the weld setting saved by "Save as Default" and
    ''' checks a licence code saved by frmLicense. Without a valid licence the program runs in demo
    ''' mode.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = GlobalMain.Main.ProgTitle & ": " & GlobalMain.Main.FileName
        Directory.CreateDirectory(GlobalMain.Main.ProgramDatafolder)
        GlobalSetupSteelWeld.ReadSetupWeld()
        Dim licenseFile = GlobalMain.Main.ProgramDatafolder & GlobalMain.Main.LicenseFile
        If File.Exists(licenseFile) Then GlobalMain.LicCheck = Helpers.License.checkLicense(File.ReadAllText(licenseFile))
        GlobalMain.Main.Demo = Not GlobalMain.LicCheck
        AddHandler Application.Idle, AddressOf RenewPanel
    End Sub

    Private Sub frmMain_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        RemoveHandler Application.Idle, AddressOf RenewPanel
    End Sub

    ''' <summary>
    ''' A panel clears ResultsOK when a dialog of its own has changed what it lists (the section
    ''' dialog's OK); once that dialog has closed and the messages are handled, the panel is made
    ''' anew.
    ''' </summary>
    Private Sub RenewPanel(sender As Object, e As EventArgs)
        If Not ResultsOK AndAlso active IsNot Nothing Then ShowPanel(Activator.CreateInstance(active.GetType()))
    End Sub

    Private Sub mnuGeneral_Click(sender As Object, e As EventArgs) Handles mnuGeneral.Click
        Using frm As New frmGeneral
            frm.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' A code accepted by the dialog ends demo mode. The menu's dialogs are disposed once closed:
    ''' under Mono the finalizer of an undisposed owned dialog lays out this window on the
    ''' finalizer thread and ends the program.
    ''' </summary>
    Private Sub mnuLicense_Click(sender As Object, e As EventArgs) Handles mnuLicense.Click
        Using frm As New frmLicense
            frm.ShowDialog(Me)
        End Using
        If GlobalMain.LicCheck Then GlobalMain.Main.Demo = False
    End Sub

    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuWeldDetail_Click(sender As Object, e As EventArgs) Handles mnuWeldDetail.Click
        ShowPanel(New aWeld.frmWeldDetail)
    End Sub

    Private Sub mnuWeldFatigue_Click(sender As Object, e As EventArgs) Handles mnuWeldFatigue.Click
        ShowPanel(New aWeld.frmWeldFatigue)
    End Sub

    Private Sub mnuWeldJoint_Click(sender As Object, e As EventArgs) Handles mnuWeldJoint.Click
        ShowPanel(New aWeld.frmWeldJoint)
    End Sub

    ''' <summary>
    ''' The active panel is made anew afterwards, so its captions and results follow the setting.
    ''' </summary>
    Private Sub mnuWeldSetting_Click(sender As Object, e As EventArgs) Handles mnuWeldSetting.Click
        Using frm As New Setting.frmSetupWeld
            frm.ShowDialog(Me)
        End Using
        If active IsNot Nothing Then ShowPanel(Activator.CreateInstance(active.GetType()))
    End Sub

    Private Sub mnuTerrain_Click(sender As Object, e As EventArgs) Handles mnuTerrain.Click
        Dim frm As New frmInfoTerrain
        frm.Show()
    End Sub

    ''' <summary>
    ''' Puts a borderless weld panel into pnlWeld in place of the one before.
    ''' </summary>
    Private Sub ShowPanel(frm As Form)
        If active IsNot Nothing Then active.Dispose()
        active = frm
        ResultsOK = True
        frm.TopLevel = False
        pnlWeld.Controls.Add(frm)
        frm.Show()
        Invalidate()
    End Sub

    ''' <summary>
    ''' Mono's Form.WmClose validates every child when the window closes, hidden ones too, and a
    ''' panel's hidden, empty box then brings its message; what is hidden is not validated here.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return ValidateChildren(ValidationConstraints.Selectable Or ValidationConstraints.Visible)
    End Function

    Private Sub frmMain_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        e.Graphics.DrawString(Results(), GlobalWritePrint.formFont, Brushes.Black, pnlWeld.Right + 10, pnlWeld.Top + 10)
    End Sub

    ''' <summary>
    ''' The results of the active panel's check, a line each, as the window paints them.
    ''' </summary>
    Public Function Results() As String
        Dim lines As New List(Of String)
        If TypeOf active Is aWeld.frmWeldDetail Then
            lines.AddRange(WeldLines("Weld A: fuk = " & Format(GlobalWeld.weldD1.fuk, "#0") & " MPa", GlobalWeld.weldD1))
            If GlobalWeld.weldD2.respInactive Then
                lines.Add("Weld B: inactive")
            Else
                lines.AddRange(WeldLines("Weld B: fuk = " & Format(GlobalWeld.weldD2.fuk, "#0") & " MPa", GlobalWeld.weldD2))
            End If
        ElseIf TypeOf active Is aWeld.frmWeldFatigue Then
            lines.Add("2a (root gap) = " & Format(GlobalWeld.weldDF.root, "#0.0") & " mm")
            lines.Add("Δσw = " & Format(GlobalWeld.weldDF.dSigW, "#0.0") & " MPa")
            lines.Add("ηF = " & Format(GlobalWeld.weldDF.EtaF, "#0.00") & Passes(GlobalWeld.weldDF.EtaF))
            lines.Add("η (static) = " & Format(GlobalWeld.weldDF.Eta, "#0.00") & Passes(GlobalWeld.weldDF.Eta))
        ElseIf TypeOf active Is aWeld.frmWeldJoint Then
            lines.Add("Section: " & GlobalProfile.ProfWeld.NameMat)
            lines.Add("fuk = " & Format(GlobalProfile.ProfWeld.fuk, "#0") & " MPa")
            lines.Add("")
            lines.AddRange(WeldLines("Weld 1", GlobalWeld.weldJ1))
            lines.AddRange(WeldLines("Weld 2", GlobalWeld.weldJ2))
        End If
        Return String.Join(vbCrLf, lines)
    End Function

    Private Function WeldLines(title As String, w As GlobalWeld.sWeld) As String()
        Return {title, "  σ⊥ = " & Format(w.SigPerp, "#0.0") & " MPa", "  τ⊥ = " & Format(w.TauPerp, "#0.0") & " MPa",
            "  τ∥ = " & Format(w.TauPar, "#0.0") & " MPa", "  η = " & Format(w.Eta, "#0.00") & Passes(w.Eta), ""}
    End Function

    Private Function Passes(eta As Single) As String
        Return If(eta <= 1, "  OK", "  NOT OK")
    End Function

End Class
