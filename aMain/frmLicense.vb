Public Class frmLicense


    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = Globals.GlobalMain.Main.ProgTitle
        txtLic.Focus()

    End Sub

    Private Sub txtLic_TextChanged(sender As Object, e As EventArgs) Handles txtLic.TextChanged

    End Sub

    Private Sub txtLic_Validated(sender As Object, e As EventArgs) Handles txtLic.Validated

    End Sub

    ''' <summary>
    ''' The result of checkLicense is stored in the shared LicCheck for the rest of the program to
    ''' read.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim licenseCode As String
        Dim filename As String


        licenseCode = txtLic.Text


        Globals.GlobalMain.LicCheck = Helpers.License.checkLicense(licenseCode)


        If Globals.GlobalMain.LicCheck = True Then
            ' Folder and file name are joined with no separator, so ProgramDatafolder must already
            ' end with one.
            filename = Globals.GlobalMain.Main.ProgramDatafolder & Globals.GlobalMain.Main.LicenseFile
            ' False overwrites any previously saved code instead of appending to it.
            My.Computer.FileSystem.WriteAllText(filename, licenseCode, False)
            Me.Close()
        Else
            ' On failure the dialog stays open and focus returns to the box for another try.
            Globals.GlobalMain.LicCheck = False
            MsgBox(" Wrong license code try again ")
            txtLic.Focus()
        End If


    End Sub


    Private Sub frmLicense_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Cancel leaves LicCheck False, so callers see no valid license. Both buttons have
    ''' CausesValidation off, so clicking them never validates txtLic.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Globals.GlobalMain.LicCheck = False
        Me.Close()


    End Sub

End Class
