' Drives the weld setting dialog as a user would, finding its controls by name, raising their
' protected On... methods and answering message boxes through the UI module, then checks the
' shared GlobalSetupSteelWeld.SetupWeld record. Choosing a country fills the factor boxes, and a
' typed entry is checked against its limits on validation. Saving through Button1 writes to the
' temp data folder, and frmMain reads the setting back when it opens. The tests share that global
' record, so each one reads it only after its own actions.
Imports Globals
Imports Xunit

''' <summary>
''' The weld setting dialog (Setting) and the rules its entries rest on.
''' </summary>
Public Class SettingTests

    Private Shared Sub Choose(frm As Form, country As String)
        Dim cbo = Find(Of ComboBox)(frm, "cboWeld")
        cbo.SelectedItem = country
        ' Setting SelectedItem in code does not fire SelectionChangeCommitted, so the committed
        ' handler is called directly.
        Raise(cbo, "OnSelectionChangeCommitted")
    End Sub

    <Fact>
    Sub WeldSetting_CountrySetsFactors_SavedDefaultIsReadBackAtStart()
        MainTests.UseTempDataFolder()
        Using frm As New Setting.frmSetupWeld
            frm.Show()
            Choose(frm, "Norway")
            Assert.Equal(1.05F, GlobalSetupSteelWeld.SetupWeld.gm0)
            Assert.Equal("1.05", Find(Of TextBox)(frm, "txtgm0").Text)
            Dim groove = Find(Of PictureBox)(frm, "picGroove").Image
            Dim box = Find(Of TextBox)(frm, "txtweldA_Groove")
            box.Text = "42.6"
            Raise(box, "OnValidated")
            ' The typed 42.6 is stored rounded to a whole degree, 43.
            Assert.Equal(43.0F, GlobalSetupSteelWeld.SetupWeld.weldA_Grooveangle)
            ' A new groove angle swaps the picture, so the image reference differs.
            Assert.NotSame(groove, Find(Of PictureBox)(frm, "picGroove").Image)
            Find(Of Button)(frm, "Button3").PerformClick()
            ' The info window opens without blocking, so it shows up in OpenForms and is closed
            ' here so it does not outlive the test.
            Assert.Single(Application.OpenForms.OfType(Of Setting.frmInfoWeldLongWeld))
            Application.OpenForms.OfType(Of Setting.frmInfoWeldLongWeld).Single().Close()
            ' The folder must exist before Button1 saves into it.
            Directory.CreateDirectory(GlobalMain.Main.ProgramDatafolder)
            Find(Of Button)(frm, "Button1").PerformClick()
        End Using
        Dim saved = GlobalSetupSteelWeld.SetupWeld
        ' gm0 is changed after saving, so equality after frmMain opens can only come from reading
        ' the saved file at start.
        GlobalSetupSteelWeld.SetupWeld.gm0 = 1.0F
        Using main As New aMain.frmMain
            main.Show()
        End Using
        Assert.Equal(saved, GlobalSetupSteelWeld.SetupWeld)
    End Sub

    ''' <summary>
    ''' Each box's limits: a value out of range brings its message, the box shows the nearest limit
    ''' (betaw keeps what was typed) and the setting stays as it was; text that is no number asks
    ''' for a number.
    ''' </summary>
    <Theory>
    <InlineData("txtweldA_Groove", "20", " angle >= 35 ", "35")>
    <InlineData("txtweldA_Groove", "61", " angle <= 60 ", "60")>
    <InlineData("txtweldB_Groove", "34", " angle >= 35 ", "35")>
    <InlineData("txtweldB_Groove", "70", " angle <= 60 ", "60")>
    <InlineData("txtweldA_Gap", "-1", " gap >= 0 ", "0")>
    <InlineData("txtweldA_Gap", "5.5", " gap <= 5 ", "5")>
    <InlineData("txtweldB_Gap", "-0.5", " gap >= 0 ", "0")>
    <InlineData("txtweldB_Gap", "9", " gap <= 5 ", "5")>
    <InlineData("txtgm0", "0.4", " gm0 >= 0.5 ", "0.5")>
    <InlineData("txtgm0", "2.1", " gm0 <= 2.0 ", "2")>
    <InlineData("txtgm2", "0.2", " gm2 >= 0.5 ", "0.5")>
    <InlineData("txtgm2", "3", " gm2 <= 2.0 ", "2")>
    <InlineData("txtbetaw", "0.4", " 0.8 <= betaw <= 1.2 ", "0.4")>
    <InlineData("txtweldA_Groove", "abc", " You Must Enter a positive number ", "abc")>
    Sub Entry_OutOfRangeOrNotANumber_BringsMessage_SettingUnchanged(name As String, typed As String, message As String, shown As String)
        Using frm As New Setting.frmSetupWeld
            frm.Show()
            Dim before = GlobalSetupSteelWeld.SetupWeld
            Dim box = Find(Of TextBox)(frm, name)
            box.Text = typed
            ' Messages closes the modal box on a timer tick, so OnValidated returns, and exactly
            ' one message is expected.
            Assert.Equal({message}, Messages(Sub() Raise(box, "OnValidated")))
            Assert.Equal(shown, box.Text)
            Assert.Equal(before, GlobalSetupSteelWeld.SetupWeld)
        End Using
    End Sub

    <Fact>
    Sub UserCountry_KeepsTypedFactors_OtherCountriesSetTheirOwn()
        Using frm As New Setting.frmSetupWeld
            frm.Show()
            Choose(frm, "User")
            Dim gm0 = Find(Of TextBox)(frm, "txtgm0")
            Assert.True(gm0.Enabled)
            ' A comma is accepted as the decimal mark.
            gm0.Text = "1,3"
            Raise(gm0, "OnValidated")
            ' Picking User again keeps the typed 1.3 instead of resetting it, and the box shows it
            ' with two decimals.
            Choose(frm, "User")
            Assert.Equal(1.3F, GlobalSetupSteelWeld.SetupWeld.gm0)
            Assert.Equal("1.30", gm0.Text)
            ' Europe overwrites gm0 with 1.0 and locks the box.
            Choose(frm, "Europe")
            Assert.Equal(1.0F, GlobalSetupSteelWeld.SetupWeld.gm0)
            Assert.False(gm0.Enabled)
        End Using
    End Sub

    <Fact>
    Sub ConvertDecimal_TakesCommaOrPoint_ThrowsOnText()
        Assert.Equal(2.5, Helpers.convertDecimal("2,5"))
        Assert.Equal(2.5, Helpers.convertDecimal("2.5"))
        Assert.ThrowsAny(Of Exception)(Function() Helpers.convertDecimal("x"))
    End Sub

End Class
