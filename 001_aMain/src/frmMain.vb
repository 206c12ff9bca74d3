Imports Globals

''' <summary>
''' The program's main window and its menus.
''' </summary>
Public Class frmMain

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
    End Sub

    Private Sub mnuGeneral_Click(sender As Object, e As EventArgs) Handles mnuGeneral.Click
        Dim frm As New frmGeneral
        frm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' A code accepted by the dialog ends demo mode.
    ''' </summary>
    Private Sub mnuLicense_Click(sender As Object, e As EventArgs) Handles mnuLicense.Click
        Dim frm As New frmLicense
        frm.ShowDialog(Me)
        If GlobalMain.LicCheck Then GlobalMain.Main.Demo = False
    End Sub

    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuWeldSetting_Click(sender As Object, e As EventArgs) Handles mnuWeldSetting.Click
        Dim frm As New Setting.frmSetupWeld
        frm.ShowDialog(Me)
    End Sub

    Private Sub mnuTerrain_Click(sender As Object, e As EventArgs) Handles mnuTerrain.Click
        Dim frm As New frmInfoTerrain
        frm.Show()
    End Sub

End Class
